#!/usr/bin/env bash
# Installs what a new machine needs to build, test and run ValmeRex (Debian, as root):
# Mono, Xvfb, CUPS with a PDF printer (the printer stand-in), SQLite (the database stand-in) and
# xdg-utils (xdg-open, which Mono's Process.Start hands a web address to).
set -euo pipefail
need=""
for p in mono-complete xvfb xauth cups printer-driver-cups-pdf libsqlite3-0 sqlite3 xdg-utils; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
# The printer stand-in: start CUPS if it is not running and make the cups-pdf queue "PDF" the
# default printer (print jobs land as PDF files in $HOME/PDF).
pgrep -x cupsd >/dev/null || cupsd
for i in 1 2 3 4 5 6 7 8 9 10; do lpstat -r 2>/dev/null | grep -q "scheduler is running" && break; sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E 2>/dev/null
lpadmin -d PDF
