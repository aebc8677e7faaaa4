#!/usr/bin/env bash
# Stand-in for the maker's web server: a plain static file server on this machine that serves
# www/ (downloads/version.txt and a newer downloads/cyl.rdb). Point the program at it with the
# setting "server" in jalvera.ini, e.g. http://127.0.0.1:8765/ . Usage: start.sh [port] [folder]
exec python3 -m http.server --bind 127.0.0.1 "${1:-8765}" --directory "${2:-$(dirname "$0")/www}"
