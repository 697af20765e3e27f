#!/usr/bin/env bash
# Installs what the price-list programs and their tests need on Debian, as root, and makes the
# CUPS PDF queue the default printer: it is the printer's stand-in on a machine without one.
set -euo pipefail
apt-get update -qq
DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-devel libmono-system-windows-forms4.0-cil \
  libgdiplus xvfb xauth xdg-utils fontconfig fonts-dejavu-core cups printer-driver-cups-pdf poppler-utils mupdf >/dev/null
pgrep -x cupsd >/dev/null || cupsd
for _ in $(seq 40); do lpstat -r >/dev/null 2>&1 && break; sleep 0.25; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
