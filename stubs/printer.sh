#!/bin/sh
# Printer stand-in: with no printer, Mono's print preview says "No printers are installed". This
# starts CUPS when it is not running and gives it a default queue, PDF, that prints to PDF files
# through Debian's cups-pdf (printer-driver-cups-pdf), so preview and print work.
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
    cupsd
    for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
fi
if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
fi
lpadmin -d PDF
