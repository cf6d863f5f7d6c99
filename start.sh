#!/bin/bash
# Builds PassControl, starts the stand-ins (stubs/) and starts the program under Mono, in Xvfb
# where no display is.
set -e
cd "$(dirname "$0")"
dotnet build -nologo -v q src/PassControl.vbproj
bash stubs/standins.sh
export LD_PRELOAD="$PWD/stubs/bin/ptyshim.so" MONO_IOMAP=all
RUN="mono src/bin/Debug/net48/PassControl.exe"
if [ -n "$DISPLAY" ]; then $RUN; else xvfb-run -a -s "-screen 0 1024x768x24" $RUN; fi
