#!/usr/bin/env bash
# Stand-in for a printer: Debian's cups with cups-pdf, a real printer that writes each job as a
# PDF file (into ~/PDF for root). Starts cupsd and makes that printer the default, unless done.
set -e
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for _ in $(seq 40); do lpstat -r >/dev/null 2>&1 && break; sleep 0.25; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
