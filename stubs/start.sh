#!/usr/bin/env bash
# Starts CTMVConfigTool against stand-ins: the device stand-in (CTMVDevice) behind socat on the far end
# of a pseudo-terminal, and the modem-line shim (modemlines.c) preloaded so that Mono's SerialPort opens it.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build src
dotnet build stubs/CTMVDevice
gcc -shared -fPIC -o stubs/modemlines.so stubs/modemlines.c -ldl
port=/tmp/ctmv-device
socat pty,raw,echo=0,link=$port EXEC:"mono stubs/CTMVDevice/bin/Debug/net48/CTMVDevice.exe" &
socat_pid=$!
trap 'kill $socat_pid 2>/dev/null' EXIT
echo "Device stand-in on $port: type it into the port box and press Connect."
run=(env LD_PRELOAD="$PWD/stubs/modemlines.so" mono src/bin/Debug/net48/CTMVConfigTool.exe)
if [ -n "${DISPLAY:-}" ]; then "${run[@]}"; else xvfb-run -a "${run[@]}"; fi
