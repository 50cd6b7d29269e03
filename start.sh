#!/usr/bin/env bash
# Builds and starts EOLO under Mono, with the EOLO device stand-in on /dev/ttyUSB0.
set -e
cd "$(dirname "$0")"
. stubs/host.sh
dotnet build -c Release -v q src/EOLO.vbproj >/dev/null
start_device
mono src/bin/Release/net48/EOLO.exe
