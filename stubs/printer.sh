#!/usr/bin/env bash
# Stand-in for the printer: Debian's CUPS with the CUPS-PDF printer "PDF" as default printer;
# printed pages land as PDF files in ~/PDF. Starts cupsd and adds the printer when missing.
if ! lpstat -p PDF >/dev/null 2>&1; then
  pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
  for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
  lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E 2>/dev/null
  lpadmin -d PDF
fi
