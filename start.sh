#!/usr/bin/env bash
# Starts ValmeRex (build it first with build.sh): the licence server stand-in on 127.0.0.1, then
# the program under Mono (in Xvfb when there is no display). The server always refuses, so the
# program runs as Trial unless a licence file says otherwise.
set -euo pipefail
cd "$(dirname "$0")"
port=18733   # the port of the service URLs in ValmeRex/app.config
mono stubs/LicenceServer/bin/Debug/net48/LicenceServer.exe "$port" &
server=$!
trap 'kill "$server" 2>/dev/null || true' EXIT
for _ in $(seq 50); do (: >"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.1; done
# The program's internet probe (a plain web request) goes to the licence server too, so nothing
# leaves this machine.
export http_proxy="http://127.0.0.1:$port" MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  mono ValmeRex/bin/Debug/ValmeRex.exe "$@"
else
  xvfb-run -a mono ValmeRex/bin/Debug/ValmeRex.exe "$@"
fi
# A restart of the program (Change DB Connection) runs on as a new process: the server stays until it ends.
while pgrep -f "bin/Debug/ValmeRex.exe" >/dev/null; do sleep 1; done
