#!/bin/bash
# Starts the local stand-ins for the outside servers CYVELIA talks to (run as root; running it
# again is harmless): host names mapped to 127.0.0.1 in /etc/hosts; a self-signed certificate
# for the SMTP names, trusted by Mono; SMTP with STARTTLS on 587 (smtp.py), FTP on 21
# (pyftpdlib), HTTP on 8088 (http.server) serving the installer stand-in; and the xdg-open
# stand-in. Everything they keep lands under $CYVELIA_STUBS_DIR (default below):
# mail/*.eml, ftp/..., www/, opened.txt, logs. The program must see the same CYVELIA_STUBS_DIR.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
dir="${CYVELIA_STUBS_DIR:-/tmp/cyvelia-stubs}"
py=/usr/bin/python3   # Debian's Python, which has the apt packages below

need=()
[ -x $py ] && $py -c 'import aiosmtpd, pyftpdlib' 2>/dev/null || need+=(python3 python3-aiosmtpd python3-pyftpdlib)
command -v openssl >/dev/null || need+=(openssl)
command -v update-ca-certificates >/dev/null || need+=(ca-certificates)
command -v mono >/dev/null && command -v mcs >/dev/null && command -v cert-sync >/dev/null || need+=(mono-complete ca-certificates-mono)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

for h in smtp.gmail.com smtp.comercial.example ftp.empresa.example downloads.empresa.example; do
  awk -v h="$h" '$1 == "127.0.0.1" { for (i = 2; i <= NF; i++) if ($i == h) f = 1 } END { exit !f }' /etc/hosts \
    || echo "127.0.0.1 $h" >> /etc/hosts
done

mkdir -p "$dir/mail" "$dir/ftp/web/verbas/comprovantes/ArquivoMensal" "$dir/www" "$dir/tls"
if [ ! -s "$dir/tls/smtp.crt" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=smtp.gmail.com" \
    -addext "subjectAltName=DNS:smtp.gmail.com,DNS:smtp.comercial.example" \
    -keyout "$dir/tls/smtp.key" -out "$dir/tls/smtp.crt" 2>/dev/null
fi
if ! cmp -s "$dir/tls/smtp.crt" /usr/local/share/ca-certificates/cyvelia-stubs.crt; then
  cp "$dir/tls/smtp.crt" /usr/local/share/ca-certificates/cyvelia-stubs.crt
  update-ca-certificates >/dev/null 2>&1
  cert-sync --quiet /etc/ssl/certs/ca-certificates.crt
fi

install -m 755 "$here/xdg-open" /usr/local/bin/xdg-open
[ -s "$dir/www/CYVELIA.Versao.2.01.05.exe" ] || mcs -nologo -out:"$dir/www/CYVELIA.Versao.2.01.05.exe" "$here/installer.cs"

listening() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
start() {  # start PORT NAME COMMAND...: runs COMMAND in the background unless PORT already listens
  local port=$1 name=$2; shift 2
  listening "$port" && return
  nohup "$@" >"$dir/$name.log" 2>&1 &
  echo $! >"$dir/$name.pid"
}
start 587 smtp $py "$here/smtp.py" "$dir/tls/smtp.crt" "$dir/tls/smtp.key" "$dir/mail" 587
start 21 ftp $py -m pyftpdlib -i 127.0.0.1 -p 21 -w -d "$dir/ftp" -u FTP_USER -P FTP_PASSWORD
start 8088 http $py -m http.server 8088 --bind 127.0.0.1 --directory "$dir/www"

for port in 587 21 8088; do
  for _ in $(seq 50); do listening $port && break; sleep 0.2; done
  listening $port || { echo "stand-in on port $port did not start; see $dir/*.log" >&2; exit 1; }
done
echo "stand-ins up: mail in $dir/mail, FTP uploads in $dir/ftp, opened in $dir/opened.txt"
