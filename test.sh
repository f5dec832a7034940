#!/bin/bash
# Builds both programs, the stand-ins in stubs/ and the tests, then runs the tests under Mono on a
# virtual display. The tests get a home folder of their own for the items they make.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj
export HOME=$PWD/tests/bin/home MONO_IOMAP=all MONO_MANAGED_WATCHER=1
mkdir -p "$HOME"
xvfb-run -a -s "-screen 0 1280x1024x24" mono tests/bin/xunit.console.exe tests/bin/Tests.dll -noappdomain -parallel none
