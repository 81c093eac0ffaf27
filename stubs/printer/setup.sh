#!/bin/bash
# Stand-in for the desk's printer: Debian's CUPS with the cups-pdf virtual printer "PDF" as the
# default printer, set up with CUPS-PDF_A4.ppd (next to this script; A4 PaperDimension "596 842"
# so that Mono reports A4 as PaperKind.A4). Every job sent to it becomes a PDF file in
# ${CYVELIA_STUBS_DIR:-/tmp/cyvelia-stubs}/printer. Run as root, without systemd; running it
# again is harmless (installs only what is missing, starts cupsd only if it is not running).
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
out="${CYVELIA_STUBS_DIR:-/tmp/cyvelia-stubs}/printer"

if ! command -v cupsd >/dev/null || [ ! -x /usr/lib/cups/backend/cups-pdf ]; then
  export DEBIAN_FRONTEND=noninteractive
  apt-get update -qq
  apt-get install -y -qq --no-install-recommends cups printer-driver-cups-pdf >/dev/null
fi

mkdir -p "$out"
chmod 1777 "$out"
sed -i -E "s|^#?Out .*|Out $out|; s|^#?AnonDirName .*|AnonDirName $out|" /etc/cups/cups-pdf.conf

running() { [ "$(lpstat -r 2>/dev/null)" = "scheduler is running" ]; }
if ! running; then
  mkdir -p /run/cups
  cupsd
  for _ in $(seq 30); do running && break; sleep 1; done
fi

lpadmin -p PDF -E -v cups-pdf:/ -P "$here/CUPS-PDF_A4.ppd" -o printer-is-shared=no
lpadmin -d PDF
echo "printer PDF (cups-pdf) is the default; its PDFs land in $out"
