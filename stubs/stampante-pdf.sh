#!/usr/bin/env bash
# Printer stand-in: Debian's CUPS with a default queue "PDF" (cups-pdf) that writes each job as a PDF into ~/PDF of the user who printed.
set -euo pipefail
if [ ! -x /usr/sbin/cupsd ] || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq cups printer-driver-cups-pdf >/dev/null
fi
lpstat -r 2>/dev/null | grep -q "scheduler is running" || /usr/sbin/cupsd
for _ in $(seq 30); do lpstat -r 2>/dev/null | grep -q "scheduler is running" && break; sleep 1; done
lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF
