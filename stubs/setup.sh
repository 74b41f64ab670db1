#!/usr/bin/env bash
# Sets up the stand-ins of stubs/ (StubSite, msiexec) and starts the stand-in web site (StubSite) in the background:
# builds them into DIR/bin, makes a local CA and a certificate for contact.example,
# launcher.example, servers.example and updates.example, trusts the CA, maps those names to
# 127.0.0.1 in /etc/hosts and serves them on port 443. Run as root; safe to run again.
# Usage: setup.sh [DIR]: the site appends its mail to DIR/outbox/outbox.txt and serves DIR/update
# (copied from stubs/update when missing); DIR defaults to this folder.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "${1:-$here}"
dir=$(cd "${1:-$here}" && pwd)
names="contact.example launcher.example servers.example updates.example"
mkdir -p "$dir/outbox"
[ -d "$dir/update" ] || cp -r "$here/update" "$dir/update"
for stub in StubSite msiexec; do dotnet build "$here/$stub" -o "$dir/bin" -nologo -v q; done
# Mono starts a .NET exe found on PATH by its bare name, which fails: msiexec.exe is a script.
printf '#!/bin/sh\nexec mono "%s/msiexec-stand-in.exe" "$@"\n' "$dir/bin" > "$dir/bin/msiexec.exe"
chmod +x "$dir/bin/msiexec.exe"

certs=~/.config/.mono/httplistener
ca=/usr/local/share/ca-certificates/tornenix-stub.crt
if [ ! -f "$ca" ] || [ ! -f "$certs/443.cer" ] || [ ! -f "$certs/443.pvk" ]; then
  tmp=$(mktemp -d)
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=TorneNix stand-in CA" \
    -keyout "$tmp/ca.key" -out "$tmp/ca.crt" 2>/dev/null
  openssl req -newkey rsa:2048 -nodes -subj "/CN=contact.example" \
    -keyout "$tmp/site.key" -out "$tmp/site.csr" 2>/dev/null
  echo "subjectAltName=$(printf 'DNS:%s,' $names | sed 's/,$//')" > "$tmp/ext"
  openssl x509 -req -in "$tmp/site.csr" -CA "$tmp/ca.crt" -CAkey "$tmp/ca.key" -CAcreateserial \
    -days 3650 -extfile "$tmp/ext" -out "$tmp/site.crt" 2>/dev/null
  mkdir -p "$certs"
  openssl x509 -in "$tmp/site.crt" -outform DER -out "$certs/443.cer"
  openssl rsa -in "$tmp/site.key" -outform PVK -pvk-none -out "$certs/443.pvk" 2>/dev/null
  cp "$tmp/ca.crt" "$ca"
  rm -rf "$tmp"
  update-ca-certificates >/dev/null
fi
grep -q "updates.example" /etc/hosts || echo "127.0.0.1 $names" >> /etc/hosts

pkill -f "StubSite.exe" || true
nohup mono "$dir/bin/StubSite.exe" "$dir/outbox" "$dir/update" > "$dir/StubSite.log" 2>&1 &
for _ in $(seq 100); do
  (echo > /dev/tcp/127.0.0.1/443) 2>/dev/null && exit 0
  sleep 0.2
done
echo "StubSite did not start; see $dir/StubSite.log" >&2
exit 1
