#!/usr/bin/env bash
# Starts the stand-in for the uPAC-7186EX controller on a virtual serial line: socat makes a
# pseudo-terminal at $GIMAIL_PORT (default /tmp/gimail-ttyS0) joined to the stand-in's standard
# input and output, and ptyioctl.so is compiled for LD_PRELOAD so that Mono's SerialPort can open
# the pseudo-terminal. Runs in the background; prints the two values to export.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
port=${GIMAIL_PORT:-/tmp/gimail-ttyS0}
pkill -f "PTY,link=$port," 2>/dev/null || true
gcc -shared -fPIC -O2 -o "$here/ptyioctl.so" "$here/ptyioctl.c" -ldl
dotnet build "$here/controller/Controller.vbproj" -nologo -v q -o "$here/controller/bin/out" >&2
socat PTY,link="$port",raw,echo=0 EXEC:"mono $here/controller/bin/out/Controller.exe" >/dev/null 2>&1 &
for _ in $(seq 50); do [ -e "$port" ] && break; sleep 0.1; done
[ -e "$port" ] || { echo "the virtual serial line $port did not appear" >&2; exit 1; }
echo "export GIMAIL_PORT=$port LD_PRELOAD=$here/ptyioctl.so"
