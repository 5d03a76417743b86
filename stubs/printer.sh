#!/bin/sh
# Printer stand-in: starts CUPS with a default PDF queue (cups-pdf), so that print preview and
# printing work on a machine with no printer; a printed page lands as a PDF file (under
# /var/spool/cups-pdf or the user's PDF folder). Needs the apt packages cups and printer-driver-cups-pdf.
if ! lpstat -r >/dev/null 2>&1 || lpstat -r | grep -q "not running"; then
    (cupsd || /usr/sbin/cupsd) >/dev/null 2>&1
    sleep 2
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
lpstat -d
