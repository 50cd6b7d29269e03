#!/usr/bin/env bash
# Builds and starts EOLO under Mono, with the EOLO device stand-in behind a socat pty pair whose near
# end is /dev/ttyUSB0; both stop when the program exits.
set -e
cd "$(dirname "$0")"
. stubs/host.sh
dotnet build -c Release -v q src/EOLO.vbproj >/dev/null
dotnet build -c Release -v q stubs/EoloDevice/EoloDevice.vbproj >/dev/null
socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link="$stubs/bin/eolo-device" &
socat_pid=$!
for _ in $(seq 50); do [ -e "$stubs/bin/eolo-device" ] && break; sleep 0.1; done
mono stubs/EoloDevice/bin/Release/net48/EoloDevice.exe "$stubs/bin/eolo-device" &
device_pid=$!
trap 'kill $device_pid $socat_pid 2>/dev/null' EXIT
mono src/bin/Release/net48/EOLO.exe
