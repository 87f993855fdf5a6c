#!/usr/bin/env bash
# Installs what Xpire needs on Debian (Mono with WinForms, Xvfb, CUPS with the PDF printer) and
# starts CUPS with a default printer named PDF; printed pages land as PDF files in ~/PDF.
set -e
need=""
for p in mono-complete xvfb xauth cups printer-driver-cups-pdf; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
pgrep -x cupsd >/dev/null || cupsd
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
lpoptions -d PDF >/dev/null
