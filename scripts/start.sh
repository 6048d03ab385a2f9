#!/bin/bash
# Starts ObdeRa: installs what is missing, builds when needed, then runs it under Mono
# (inside a virtual X server when there is no display).
set -e
cd "$(dirname "$0")/.."
bash scripts/setup.sh
dotnet build src/ObdeRa.vbproj -v q -nologo
bash stubs/make-trader.sh /srv/obdera/shop
bash stubs/ftp-server.sh >/dev/null
if [ -n "$DISPLAY" ]; then
    exec mono src/bin/Debug/net48/ObdeRa.exe
else
    exec xvfb-run -a mono src/bin/Debug/net48/ObdeRa.exe
fi
