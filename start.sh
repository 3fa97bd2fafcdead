#!/bin/bash
# Builds GardeRel and starts it under Mono (inside Xvfb where there is no display).
set -e
cd "$(dirname "$0")"
dotnet build 002_GardeRel/src/GardeRel.vbproj -c Release -v q -nologo
export MONO_IOMAP=all LANG=en_GB.UTF-8
RUN="mono 002_GardeRel/src/bin/Release/net48/GardeRel.exe"
if [ -z "$DISPLAY" ]; then exec xvfb-run -a -s "-screen 0 1400x1000x24" $RUN; else exec $RUN; fi
