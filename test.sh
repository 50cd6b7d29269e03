#!/usr/bin/env bash
# Builds EOLO and runs its tests on a virtual display, with the stand-ins of stubs/ and the EOLO
# device stand-in on /dev/ttyUSB0.
set -e
cd "$(dirname "$0")"
. stubs/host.sh
start_device
xvfb-run -a dotnet test tests/EOLO.Tests/EOLO.Tests.vbproj
