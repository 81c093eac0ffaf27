#!/usr/bin/env bash
# Starts CYVELIA as its users run it, under Mono (and Xvfb where there is no display):
#   bash start.sh            the login window (frmLogin)
#   bash start.sh /servidor  the server program (FrmServidor)
set -euo pipefail
cd "$(dirname "$0")"
bash .ci/setup.sh
export LANG=pt_BR.UTF-8 MONO_IOMAP=all
cd CYVELIA/src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then exec mono CYVELIA.exe "$@"; else exec xvfb-run -a mono CYVELIA.exe "$@"; fi
