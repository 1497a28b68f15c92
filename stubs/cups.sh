#!/usr/bin/env bash
# Stands in for the user's printer: starts cupsd and makes a default queue "PDF" (printer-driver-cups-pdf)
# that prints to a PDF file in ~/PDF, which pdftotext can read. Needs cups, printer-driver-cups-pdf. Idempotent.
set -u
mkdir -p /run/cups "$HOME/PDF"
lpstat -r 2>/dev/null | grep -q "is running" || { /usr/sbin/cupsd; sleep 2; }
for i in 1 2 3 4 5; do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
