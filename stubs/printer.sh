#!/usr/bin/env bash
# Stand-in for the printer: starts CUPS with the cups-pdf queue "PDF" as the default printer, so a
# printout becomes a PDF file (in ~/PDF, or /var/spool/cups-pdf/ANONYMOUS).
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
