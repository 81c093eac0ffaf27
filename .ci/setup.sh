#!/usr/bin/env bash
# Puts this machine in the state CYVELIA runs in (as root; running it again is harmless):
# Mono with Windows Forms and Xvfb from Debian, the Kernel32 INI stand-in, the MySQL database,
# the ERP stand-in, the outside-server stand-ins and the PDF printer; then builds everything.
set -euo pipefail
cd "$(dirname "$0")/.."
export DEBIAN_FRONTEND=noninteractive
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
command -v gcc >/dev/null || need+=(gcc)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  apt-get install -y -qq "${need[@]}" >/dev/null
fi
# The forced update saves the installer on the desktop.
mkdir -p "$HOME/Desktop"
gcc -shared -fPIC -O2 -o stubs/kernel32/libKernel32.so stubs/kernel32/kernel32.c
bash CYVELIA/db/setup.sh
bash stubs/erp/setup.sh
bash stubs/servers/start.sh
[ ! -f stubs/printer/setup.sh ] || bash stubs/printer/setup.sh
dotnet build CYVELIA/tests -v q -nologo
# The program's server settings point at this machine.
sed -i 's/203\.0\.113\.10\|192\.168\.2\.164/127.0.0.1/' CYVELIA/src/bin/Debug/net48/CYVELIA.exe.config
