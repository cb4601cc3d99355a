#!/usr/bin/env bash
# Stand-in for a printer: starts CUPS with one print queue, PDF, made the default, whose driver
# (Debian's printer-driver-cups-pdf) writes each page printed into a PDF file under $HOME/PDF.
# Needs Debian's cups and printer-driver-cups-pdf, and root.
set -euo pipefail
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 50); do lpstat -r >/dev/null 2>&1 && break; sleep 0.2; done
lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
