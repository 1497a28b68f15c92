#!/usr/bin/env bash
# Starts the stand-in servers the program talks to, on loopback addresses of this machine.
# Each host name the code names is mapped in /etc/hosts to its own loopback address.
#   ftp.downloads.example   -> python3-pyftpdlib (update check, registration upload)
# Served folders live under $STUB_ROOT (default /tmp/moneyplan-stubs).
set -u
STUB_ROOT=${STUB_ROOT:-/tmp/moneyplan-stubs}
mkdir -p "$STUB_ROOT"

map_host() { # address host
  grep -q " $2\$" /etc/hosts || echo "$1 $2" >> /etc/hosts
}

# ftp.downloads.example: VersionNumber.txt no newer than the program's version
map_host 127.0.0.2 ftp.downloads.example
mkdir -p "$STUB_ROOT/downloads/public_html/softwareaccess/registrations"
[ -f "$STUB_ROOT/downloads/public_html/VersionNumber.txt" ] || echo 1000 > "$STUB_ROOT/downloads/public_html/VersionNumber.txt"
if ! pgrep -f "pyftpdlib -i 127.0.0.2" >/dev/null; then
  nohup /usr/bin/python3 -m pyftpdlib -i 127.0.0.2 -p 21 -w -d "$STUB_ROOT/downloads" -u ftpuser -P '<ftp-password>' \
    > "$STUB_ROOT/ftp-downloads.log" 2>&1 &
fi
sleep 1
