#!/usr/bin/env bash
# Starts the radio module's stand-in (not part of the program) and runs the command given, then stops it.
#   bash stubs/device.sh COMMAND...
# DEVICE_PORT (/dev/ttyUSB90) is the program's end of a socat pty pair whose far end DeviceStandIn serves;
# SILENT_PORT (/dev/ttyUSB91) is a pty that nothing answers. Both names are ones SerialPort.GetPortNames lists.
# LD_PRELOAD carries ptyshim.so into the command, so that Mono's SerialPort can open a pty.
set -u
here=$(cd "$(dirname "$0")" && pwd)
export DEVICE_PORT=${DEVICE_PORT:-/dev/ttyUSB90} SILENT_PORT=${SILENT_PORT:-/dev/ttyUSB91}
run=$(mktemp -d)
gcc -shared -fPIC -O2 -o "$run/libptyshim.so" "$here/ptyshim.c" -ldl || exit 1
dotnet build -v q "$here/DeviceStandIn/DeviceStandIn.vbproj" >/dev/null || exit 1
socat pty,link="$DEVICE_PORT",raw,echo=0 pty,link="$run/module",raw,echo=0 & socat1=$!
socat pty,link="$SILENT_PORT",raw,echo=0 pty,link="$run/silent",raw,echo=0 & socat2=$!
for i in $(seq 50); do [ -e "$run/module" ] && [ -e "$SILENT_PORT" ] && break; sleep 0.1; done
mono "$here/DeviceStandIn/bin/Debug/net48/DeviceStandIn.exe" "$run/module" & standin=$!
LD_PRELOAD="$run/libptyshim.so" "$@"
rc=$?
kill $standin $socat1 $socat2 2>/dev/null
wait 2>/dev/null
rm -rf "$run"
exit $rc
