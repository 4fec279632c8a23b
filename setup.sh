#!/usr/bin/env bash
# Installs what a new machine needs to build, test and run ValmeRex (Debian, as root):
# Mono, Xvfb, CUPS with a PDF printer (the printer stand-in) and SQLite (the database stand-in).
set -euo pipefail
need=""
for p in mono-complete xvfb xauth cups printer-driver-cups-pdf libsqlite3-0; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
