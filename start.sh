#!/bin/bash
# Builds GardeRel and starts it under Mono (inside Xvfb where there is no display).
set -e
cd "$(dirname "$0")"
dotnet build 002_GardeRel/src/GardeRel.vbproj -c Release -v q -nologo
export MONO_IOMAP=all LANG=en_GB.UTF-8
# Mono prints, and draws a print preview, only through an installed printer: cups-pdf's PDF queue.
if command -v cupsd >/dev/null && [ "$(id -u)" = 0 ]; then
  pgrep -x cupsd >/dev/null || cupsd || true
  lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd && lpadmin -d PDF; } || true
fi
RUN="mono 002_GardeRel/src/bin/Release/net48/GardeRel.exe"
if [ -z "$DISPLAY" ]; then exec xvfb-run -a -s "-screen 0 1400x1000x24" $RUN; else exec $RUN; fi
