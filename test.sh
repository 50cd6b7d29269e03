#!/usr/bin/env bash
# Builds EOLO and runs its tests on a virtual display, with the stand-ins of stubs/; the tests start
# the EOLO device stand-in themselves.
set -e
cd "$(dirname "$0")"
. stubs/host.sh
xvfb-run -a dotnet test tests/EOLO.Tests/EOLO.Tests.vbproj
