#!/usr/bin/env bash
# Stand-in for a printer, a device that is not rebuilt: it starts CUPS when it isn't running and adds
# Debian's cups-pdf queue PDF, as the default printer, when it is missing. Each job printed to it is
# written as a PDF file into the folder below (cups-pdf's Out setting), where tests and tries read it.
set -euo pipefail
out=${H0791QF_PRINT_OUT:-/tmp/h0791qf-print}
sed -i "s|^Out .*|Out $out|" /etc/cups/cups-pdf.conf
mkdir -p "$out" /run/cups
lpstat -r | grep -q "is running" || cupsd
for i in $(seq 50); do lpstat -r | grep -q "is running" && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
echo "Printer PDF ready (the default), printed files in $out"
