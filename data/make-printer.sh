#!/usr/bin/env bash
# Makes the virtual printer every print job of the suite runs to: CUPS with the cups-pdf virtual printer (Debian
# packages cups and printer-driver-cups-pdf). Starts cupsd when it is not running and makes the queue PDF the default
# printer. cups-pdf writes each printed job as a PDF file into ~/PDF of the user who printed it.
set -eu
running() { lpstat -r 2>/dev/null | grep -qx "scheduler is running"; }
running || cupsd
for _ in $(seq 50); do running && break; sleep 0.2; done
lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E 2>&1 | grep -v "deprecated" >&2 || true
lpadmin -d PDF
echo "printer PDF ready (the default): printed jobs land in ~/PDF"
