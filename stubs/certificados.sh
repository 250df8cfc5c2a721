#!/usr/bin/env bash
# Makes a local CA and a certificate for localhost signed by it (openssl), trusts the CA for Mono
# (cert-sync --user), and puts the certificate where Mono's HttpListener reads it for the port of
# the HTTPS stand-in: .mono/httplistener in Mono's config folder (XDG_CONFIG_HOME, else ~/.config).
#   bash stubs/certificados.sh [PORT]
set -euo pipefail
puerto=${1:-8734}
cd "$(mktemp -d)"
openssl req -x509 -newkey rsa:2048 -nodes -keyout ca.key -out ca.pem -days 365 -subj "/CN=DraveTia local CA $(date +%s)"
# Mono's TLS server refuses a key whose private exponent is a byte shorter than the modulus, about
# one key in twenty: keys are made until one is not.
until openssl genrsa -out localhost.key 2048 && [ "$(openssl rsa -in localhost.key -text -noout |
  awk '/^privateExponent:/ {f=1; next} /^prime1:/ {f=0} f' | tr -dc 0-9a-f | wc -c)" = 512 ]; do :; done
openssl req -new -key localhost.key -out localhost.csr -subj "/CN=localhost"
echo "subjectAltName=DNS:localhost" > extensiones
openssl x509 -req -in localhost.csr -CA ca.pem -CAkey ca.key -CAcreateserial -days 365 \
  -extfile extensiones -out localhost.pem
cert-sync --user ca.pem
carpeta=${XDG_CONFIG_HOME:-~/.config}/.mono/httplistener
mkdir -p "$carpeta"
openssl x509 -in localhost.pem -outform DER -out "$carpeta/$puerto.cer"
openssl rsa -in localhost.key -outform PVK -pvk-none -out "$carpeta/$puerto.pvk"
echo "$carpeta/$puerto.cer"
