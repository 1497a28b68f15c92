#!/usr/bin/env bash
# Starts the stand-in servers the program talks to, on loopback addresses of this machine.
# Each host name the code names is mapped in /etc/hosts to its own loopback address.
#   ftp.downloads.example   -> python3-pyftpdlib (update check, registration upload)
#   ftp.sample-host.example -> python3-pyftpdlib (mobile transaction sync)
#   smtp.gmail.com:587      -> smtp4dev with STARTTLS (budget quick card, bug report); its mail at
#                              http://127.0.0.1:5087/api/messages
#   a printer               -> cupsd with a PDF queue (stubs/cups.sh)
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

# ftp.sample-host.example: the phone's transactions land in public_html/mobile_transactions/
map_host 127.0.0.3 ftp.sample-host.example
mkdir -p "$STUB_ROOT/sample-host/public_html/mobile_transactions"
if ! pgrep -f "pyftpdlib -i 127.0.0.3" >/dev/null; then
  nohup /usr/bin/python3 -m pyftpdlib -i 127.0.0.3 -p 21 -w -d "$STUB_ROOT/sample-host" -u ftpuser -P '<FTP_PASSWORD>' \
    > "$STUB_ROOT/ftp-sample-host.log" 2>&1 &
fi

# smtp.gmail.com: smtp4dev on port 587 with STARTTLS, a self-signed certificate that Mono trusts,
# and an OpenSSL config that lets Mono's TLS client complete the handshake
map_host 127.0.0.4 smtp.gmail.com
SMTP=$STUB_ROOT/smtp
if [ ! -f "$SMTP/smtp.crt" ]; then
  mkdir -p "$SMTP"
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=smtp.gmail.com -addext subjectAltName=DNS:smtp.gmail.com \
    -keyout "$SMTP/smtp.key" -out "$SMTP/smtp.crt" 2>/dev/null
  printf 'openssl_conf = c\n[c]\nssl_conf = s\n[s]\nsystem_default = d\n[d]\nMinProtocol = TLSv1\nCipherString = DEFAULT@SECLEVEL=0\n' > "$SMTP/openssl.cnf"
fi
if ! cmp -s "$SMTP/smtp.crt" /usr/local/share/ca-certificates/moneyplan-smtp.crt; then
  cp "$SMTP/smtp.crt" /usr/local/share/ca-certificates/moneyplan-smtp.crt
  update-ca-certificates >/dev/null 2>&1
  cert-sync /etc/ssl/certs/ca-certificates.crt >/dev/null 2>&1
fi
if ! pgrep -f "smtp4dev.*--bindaddress=127.0.0.4" >/dev/null; then
  OPENSSL_CONF="$SMTP/openssl.cnf" nohup "${SMTP4DEV:-/opt/smtp4dev/smtp4dev}" --hostname=smtp.gmail.com --bindaddress=127.0.0.4 \
    --smtpport=587 --tlsmode=StartTls --tlscertificate="$SMTP/smtp.crt" --tlscertificateprivatekey="$SMTP/smtp.key" \
    --db="" --urls=http://127.0.0.1:5087 > "$STUB_ROOT/smtp4dev.log" 2>&1 &
  for i in $(seq 60); do curl -s -o /dev/null http://127.0.0.1:5087/api/messages && break; sleep 1; done
fi
bash "$(dirname "$0")/cups.sh"
sleep 1
