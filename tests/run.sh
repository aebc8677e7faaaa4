#!/usr/bin/env bash
# Builds the program and its tests and runs them under a display, with a user data folder of
# their own. Prints NUnit's summary ("Test Count: N, Passed: N, Failed: N, ...").
set -eo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/jalvera.Tests/jalvera.Tests.vbproj -nologo -v q
bin=tests/jalvera.Tests/bin
export MONO_IOMAP=all MONO_VISUAL_STYLES=gtkplus XDG_CONFIG_HOME="$(mktemp -d)" PATH="$PWD/stubs:$PATH"
xvfb-run -a mono "$bin/nunit3-console.exe" "$bin/jalvera.Tests.dll" --inprocess --noresult --noheader "$@"
