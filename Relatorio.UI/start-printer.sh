#!/usr/bin/env bash
# Mono previews and prints only with a printer installed: starts cupsd (Debian's cups) when it
# is not running and makes a cups-pdf queue "PDF" (printer-driver-cups-pdf) the default printer.
export LC_ALL=C  # lpstat answers in the locale's language
lpstat -r 2>/dev/null | grep -q 'scheduler is running' || cupsd
for i in $(seq 1 50); do lpstat -r 2>/dev/null | grep -q 'scheduler is running' && break; sleep 0.1; done
lpstat -d 2>/dev/null | grep -q ': PDF$' && exit 0
lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null && lpadmin -d PDF
