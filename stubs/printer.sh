#!/bin/sh
# Printer stand-in, not a real printer: starts CUPS and makes a cups-pdf queue, PDF, the default
# printer, so that Print Preview and Print... have a printer where none is installed. Printed
# pages land as PDF files in the printing user's ~/PDF/. Needs Debian's cups and printer-driver-cups-pdf.
set -e
# cupsd returns once the scheduler listens.
if LC_ALL=C lpstat -r | grep -q "not running"; then cupsd; fi
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
