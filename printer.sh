#!/usr/bin/env bash
# The printer stand-in: a CUPS PDF printer named PDF, so that print previews, page setup and print
# jobs have a printer. Installs Debian's cups and cups-pdf when missing and starts cupsd.
set -euo pipefail
if ! command -v cupsd >/dev/null || [ ! -d /usr/lib/cups/backend ] || [ ! -e /usr/lib/cups/backend/cups-pdf ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq cups cups-pdf >/dev/null
fi
pgrep -x cupsd >/dev/null || cupsd
for i in $(seq 1 20); do lpstat -r >/dev/null 2>&1 && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null; lpadmin -d PDF; }
