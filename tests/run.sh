#!/bin/bash
# Builds PassControl and its tests, starts the stand-ins and runs the tests under Mono (in Xvfb
# where no display is). Ends with the line "N passed, N failed".
set -e
cd "$(dirname "$0")/.."
dotnet build -nologo -v q tests/PassControl.Tests/PassControl.Tests.vbproj
bash stubs/standins.sh
export LD_PRELOAD="$PWD/stubs/bin/ptyshim.so" MONO_IOMAP=all
RUN="mono tests/PassControl.Tests/bin/Debug/net48/PassControl.Tests.exe"
if [ -n "$DISPLAY" ]; then $RUN; else xvfb-run -a $RUN; fi
