#!/usr/bin/env bash
# Makes a CUPS PDF printer the default printer (it stands in for the office printer). Running it again
# does no harm. Printed pages land as PDF files in the folder that Out names in
# /etc/cups/cups-pdf.conf (for root: ~/PDF).
set -euo pipefail
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for _ in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -o PageSize=A4
lpadmin -d PDF
