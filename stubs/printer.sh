#!/bin/sh
# Printer stand-in, not a real printer: starts CUPS and makes a cups-pdf queue, PDF, the default
# printer, so that Print Preview and Print... have a printer where none is installed. Printed
# pages land as PDF files in the printing user's ~/PDF/. Needs Debian's cups and printer-driver-cups-pdf.
set -e
pgrep -x cupsd >/dev/null || cupsd
until lpstat -r >/dev/null 2>&1; do sleep 1; done
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
