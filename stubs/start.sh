#!/bin/bash
# Starts TSConfig with its stand-ins: socat makes the pty pair that stands in for the USB cable
# (near end COM3 beside the program, far end COM3.converter), the converter stand-in serves the
# far end, and the modem-line shim lets Mono open the pty. Ends what it started when TSConfig ends.
# Options go to the stand-in (stubs/converter/Converter.vb), e.g. --type TS500 --firmware v1.08 --boot.
# Without a DISPLAY the program runs under xvfb-run.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
gcc -shared -fPIC -o "$root/stubs/modemlines.so" "$root/stubs/modemlines.c" -ldl
dotnet build "$root/src/TSConfig.vbproj" -v q -nologo >/dev/null
dotnet build "$root/stubs/converter/ConverterStandIn.vbproj" -v q -nologo >/dev/null
cd "$root/src/bin/Debug/net48"
socat pty,raw,echo=0,link=COM3 pty,raw,echo=0,link=COM3.converter &
pids=$!
trap 'kill $pids 2>/dev/null || true' EXIT
sleep 1
mono "$root/stubs/converter/bin/Debug/net48/ConverterStandIn.exe" COM3.converter "$@" &
pids="$pids $!"
display=""
[ -z "$DISPLAY" ] && display="xvfb-run -a"
LD_PRELOAD="$root/stubs/modemlines.so" MONO_IOMAP=all $display mono TSConfig.exe
