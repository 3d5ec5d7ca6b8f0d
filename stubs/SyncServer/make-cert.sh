#!/bin/sh
# Stand-in helper for the SyncServer's SMTP stand-in (a plain stand-in written for this project):
# makes its self-signed certificate (cert/smtp.pfx beside this script, kept if already there) and,
# run as root, makes Mono trust it system-wide, so QUAREVAN's SmtpClient (EnableSsl = True) accepts
# it under any HOME: the certificate joins the system CA bundle, then cert-sync copies that bundle
# into Mono's machine store (/usr/share/.mono). Needs openssl, ca-certificates and, for Mono,
# ca-certificates-mono (cert-sync).
# Mono checks the host name 127.0.0.1 against DNS-type names only, hence DNS:127.0.0.1 besides
# IP:127.0.0.1.
set -e
dir="$(cd "$(dirname "$0")" && pwd)/cert"
mkdir -p "$dir"
if [ ! -f "$dir/smtp.pfx" ]; then
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -sha256 \
        -subj "/CN=127.0.0.1" \
        -addext "subjectAltName=DNS:127.0.0.1,IP:127.0.0.1,DNS:localhost" \
        -addext "basicConstraints=critical,CA:TRUE" \
        -keyout "$dir/smtp.key" -out "$dir/smtp.crt" 2>/dev/null
    openssl pkcs12 -export -in "$dir/smtp.crt" -inkey "$dir/smtp.key" -out "$dir/smtp.pfx" -passout pass:
fi
if [ "$(id -u)" = 0 ]; then
    mkdir -p /usr/local/share/ca-certificates
    cp "$dir/smtp.crt" /usr/local/share/ca-certificates/quarevan-syncserver.crt
    update-ca-certificates >/dev/null 2>&1
    # Mono's own store; installing ca-certificates-mono later does the same from the system bundle.
    if command -v cert-sync >/dev/null; then cert-sync --quiet /etc/ssl/certs/ca-certificates.crt; fi
else
    echo "make-cert.sh: not root, certificate not added to the trusted store" >&2
fi
echo "$dir/smtp.pfx"
