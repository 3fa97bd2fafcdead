#!/bin/bash
# Builds GardeRel and starts it under Mono (inside Xvfb where there is no display).
# Beside it runs the panel stand-in on a serial line (PANEL=0 leaves it out): socat joins
# /dev/ttyUSB0 to the panel's end; PANEL_MODEL picks the model (default VXE), PANEL_LOCKED=1
# starts it locked behind its master code. PANEL_SERVER=HOST:PORT (the LANIP and PORT the program
# shows) makes the same panel also call the program's server for a remote session.
set -e
cd "$(dirname "$0")"
dotnet build 002_GardeRel/src/GardeRel.vbproj -c Release -v q -nologo
if [ "${PANEL:-1}" != 0 ]; then
  dotnet build stubs/panel/Panel.vbproj -c Release -v q -nologo
  mkdir -p stubs/line/bin
  gcc -shared -fPIC -O2 -o stubs/line/bin/ptyioctl.so stubs/line/ptyioctl.c -ldl
  socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=stubs/panel/bin/panel.tty & SOCAT=$!
  while [ ! -e stubs/panel/bin/panel.tty ]; do sleep 0.1; done
  mono stubs/panel/bin/Release/net48/Panel.exe --port stubs/panel/bin/panel.tty \
    --memory stubs/panel/bin/panel-memory.bin --model "${PANEL_MODEL:-VXE}" ${PANEL_LOCKED:+--locked} ${PANEL_SERVER:+--server $PANEL_SERVER} & PANELPID=$!
  trap 'kill $PANELPID $SOCAT' EXIT
  export LD_PRELOAD="$PWD/stubs/line/bin/ptyioctl.so"
fi
export MONO_IOMAP=all LANG=en_GB.UTF-8
RUN="mono 002_GardeRel/src/bin/Release/net48/GardeRel.exe"
if [ -z "$DISPLAY" ]; then xvfb-run -a -s "-screen 0 1400x1000x24" $RUN; else $RUN; fi
