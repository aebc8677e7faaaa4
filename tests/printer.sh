#!/usr/bin/env bash
# Starts CUPS and makes its PDF printer (Debian: cups, printer-driver-cups-pdf) the default
# printer; print jobs land as PDF files in ~/PDF. Run as root.
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 30); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF && lpstat -p PDF
