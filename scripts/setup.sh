#!/bin/bash
# Installs what ObdeRa needs on a Debian machine (run as root): Mono, an X server for headless
# runs, embedded Firebird 3 with isql-fb, and the FTP server used as the remote-stock stand-in.
set -e
pkgs="mono-complete xvfb libfbclient2 firebird3.0-server-core firebird3.0-utils python3-pyftpdlib"
missing=""
for p in $pkgs; do dpkg -s "$p" >/dev/null 2>&1 || missing="$missing $p"; done
if [ -n "$missing" ]; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q $missing
fi
# The Firebird client for .NET loads the embedded engine as "fbembed".
lib=$(ldconfig -p | awk '/libfbclient\.so\.2 /{print $NF; exit}')
[ -e "$(dirname "$lib")/libfbembed.so" ] || ln -s "$lib" "$(dirname "$lib")/libfbembed.so"
# The stock host the program uploads to is the FTP stand-in on this machine (stubs/ftp-server.sh).
grep -q '[[:space:]]files\.stockhost\.example\b' /etc/hosts || echo '127.0.0.1 files.stockhost.example' >> /etc/hosts
