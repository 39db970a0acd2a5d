#!/bin/bash
# Printer stand-in: Debian's CUPS with its PDF printer (cups-pdf), made the default printer.
# Printed pages land as PDF files in the user's ~/PDF.
if ! pgrep -x cupsd > /dev/null; then
    cupsd
fi
for i in $(seq 50); do lpstat -r > /dev/null 2>&1 && break; sleep 0.2; done
lpstat -p PDF > /dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
