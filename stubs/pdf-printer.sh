#!/usr/bin/env bash
# Stand-in for the printer (a device): Debian's CUPS with its PDF printer. Installs cups and
# printer-driver-cups-pdf where missing, starts cupsd, adds the queue PDF and makes it the
# default, so that Print screen works on a machine with no printer. Printed pages land as PDF
# files in ~/PDF. Run it once, as root, before printing.
set -euo pipefail
if ! dpkg -s cups printer-driver-cups-pdf >/dev/null 2>&1; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y cups printer-driver-cups-pdf
fi
pgrep -x cupsd >/dev/null || cupsd
for _ in $(seq 1 30); do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
ppd=$(find /usr/share/ppd -name 'CUPS-PDF_opt.ppd*' | head -n 1)
lpadmin -p PDF -E -v cups-pdf:/ -P "$ppd"
lpadmin -d PDF
lpstat -d
