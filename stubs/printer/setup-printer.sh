#!/bin/bash
# Printer stand-in: the program prints to the default printer (screen hard copy, reports). Here that is
# Debian's CUPS with the cups-pdf queue "PDF" as the default printer: each printout becomes a PDF file in
# /var/spool/cups-pdf/<user>/ (the user who printed, e.g. root). Run as root; a second run changes nothing.
# With "stop" it stops CUPS (no printer), for trying the program's own error path.
OUT=/var/spool/cups-pdf
if [ "$1" = "stop" ]; then
  pkill -x cupsd; exit 0
fi
command -v cupsd >/dev/null || { echo "setup-printer: CUPS is not installed (apt-get install cups printer-driver-cups-pdf)" >&2; exit 0; }
if [ -f /etc/cups/cups-pdf.conf ] && ! grep -q "^Out $OUT/\${USER}" /etc/cups/cups-pdf.conf; then
  sed -i "s|^Out .*|Out $OUT/\${USER}|" /etc/cups/cups-pdf.conf
fi
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.1; done
if ! lpstat -p PDF >/dev/null 2>&1; then
  lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
fi
cupsenable PDF 2>/dev/null; cupsaccept PDF 2>/dev/null
lpadmin -d PDF
exit 0
