#!/bin/bash
# Starts the ticket printer: CUPS (cupsd) when it does not run, and its queue PDF (cups-pdf, from
# Debian's printer-driver-cups-pdf) when it is missing. cups-pdf writes each printed page as a PDF
# into the Out folder of /etc/cups/cups-pdf.conf: $HOME/PDF of the user who prints, by default.
set -e
if ! lpstat -r 2>/dev/null | grep -q 'is running'; then
  cupsd
  for i in $(seq 1 30); do
    lpstat -r 2>/dev/null | grep -q 'is running' && break
    sleep 0.5
  done
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
  lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
fi
echo "CUPS queue PDF: pages land in ~/PDF"
