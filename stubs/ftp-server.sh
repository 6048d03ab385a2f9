#!/bin/bash
# Stand-in for the stock host ftp://files.stockhost.example/ (scripts/setup.sh points that name
# at this machine in /etc/hosts): Debian's FTP server (pyftpdlib) on 127.0.0.1 port 21 with the
# user and password the program names, serving /srv/obdera/ftp, where stocktake/SHOP/ is a
# shop's folder. ftp-server.sh [SHOP...] makes those shops' folders, then starts the server in
# the background unless one is already listening; it prints the new server's process id.
set -e
root=/srv/obdera/ftp
mkdir -p "$root/stocktake"
for shop in "$@"; do mkdir -p "$root/stocktake/$shop"; done
listening() { (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null; }
listening && exit 0
setsid /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -u shopuser01 -P FTP_PASSWORD -d "$root" -w \
    </dev/null >>/tmp/obdera-ftp.log 2>&1 &
pid=$!
for i in $(seq 50); do listening && { echo $pid; exit 0; }; sleep 0.1; done
echo "FTP stand-in did not start (see /tmp/obdera-ftp.log)" >&2
exit 1
