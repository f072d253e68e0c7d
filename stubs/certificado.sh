#!/usr/bin/env bash
# Stands in for the user's personal certificate: makes one with openssl and puts it, with its
# private key, into the current user's "My" store with Mono's certmgr. Does nothing when the
# store already holds it.
set -euo pipefail
SUBJECT="/CN=Prueba/O=Pruebas"
if [[ $(certmgr -list -c My 2>/dev/null) == *"CN=Prueba, O=Pruebas"* ]]; then
  exit 0
fi
dir=$(mktemp -d)
trap 'rm -rf "$dir"' EXIT
openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "$SUBJECT" \
  -keyout "$dir/key.pem" -out "$dir/cert.pem" 2>/dev/null
openssl x509 -in "$dir/cert.pem" -outform DER -out "$dir/cert.cer"
openssl pkcs12 -export -in "$dir/cert.pem" -inkey "$dir/key.pem" -out "$dir/cert.pfx" \
  -passout pass:prueba -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1
certmgr -add -c My "$dir/cert.cer" >/dev/null
certmgr -importKey -c -p prueba My "$dir/cert.pfx" >/dev/null
