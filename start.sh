#!/bin/bash
# Builds GardeRel and starts it under Mono (inside Xvfb where there is no display).
# Beside it runs the panel stand-in on a serial line (PANEL=0 leaves it out): socat joins
# /dev/ttyUSB0 to the panel's end; PANEL_MODEL picks the model (default VXE), PANEL_LOCKED=1
# starts it locked behind its master code. PANEL_SERVER=HOST:PORT (the LANIP and PORT the program
# shows) makes the same panel also call the program's server for a remote session.
set -e
cd "$(dirname "$0")"
dotnet build GardeRel/src/GardeRel.vbproj -c Release -v q -nologo
# The web service stand-in (stubs/web) on 127.0.0.1:$WEB_PORT; the program's web addresses
# (My.Settings in GardeRel.exe.config) are pointed at it.
dotnet build stubs/web/WebService.vbproj -c Release -v q -nologo
WEB_PORT=${WEB_PORT:-8719} WEB_DATA=${WEB_DATA:-stubs/web/webdata.json} WEB_UPLOADS=${WEB_UPLOADS:-$(mktemp -d)}
mkdir -p "$WEB_UPLOADS"
mono stubs/web/bin/Release/net48/WebService.exe "$WEB_PORT" "$WEB_DATA" "$WEB_UPLOADS" >"$WEB_UPLOADS/requests.log" 2>&1 &
WEB_PID=$!; trap 'kill $WEB_PID' EXIT
echo "web service stand-in: 127.0.0.1:$WEB_PORT, uploads and log in $WEB_UPLOADS"
sed -i -E "s#<value>https?://(cloud\.example|www\.google\.com|upgrade\.example|software\.example|api\.ipify\.org|ipv4\.icanhazip\.com|127\.0\.0\.1:[0-9]+)#<value>http://127.0.0.1:$WEB_PORT#" \
  GardeRel/src/bin/Release/net48/GardeRel.exe.config
# All these addresses now share one loopback address, for which Mono (unlike .NET, which sets no
# limit for loopback) keeps to 2 open connections, and the program leaves some answers open.
grep -q connectionManagement GardeRel/src/bin/Release/net48/GardeRel.exe.config || sed -i \
  's#</configuration>#  <system.net><connectionManagement><add address="*" maxconnection="100" /></connectionManagement></system.net>\n</configuration>#' \
  GardeRel/src/bin/Release/net48/GardeRel.exe.config
export MONO_IOMAP=all LANG=en_GB.UTF-8
# Mono's file dialogs open in the desktop folder and complain when it is missing.
mkdir -p "$HOME/Desktop"
# Mono prints, and draws a print preview, only through an installed printer: cups-pdf's PDF queue.
if command -v cupsd >/dev/null && [ "$(id -u)" = 0 ]; then
  pgrep -x cupsd >/dev/null || cupsd || true
  lpstat -p PDF >/dev/null 2>&1 || { lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd && lpadmin -d PDF; } || true
fi
if [ "${PANEL:-1}" != 0 ]; then
  dotnet build stubs/panel/Panel.vbproj -c Release -v q -nologo
  mkdir -p stubs/line/bin
  gcc -shared -fPIC -O2 -o stubs/line/bin/ptyioctl.so stubs/line/ptyioctl.c -ldl
  socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=stubs/panel/bin/panel.tty & SOCAT=$!
  while [ ! -e stubs/panel/bin/panel.tty ]; do sleep 0.1; done
  mono stubs/panel/bin/Release/net48/Panel.exe --port stubs/panel/bin/panel.tty \
    --memory "stubs/panel/bin/memory-${PANEL_MODEL:-VXE}.bin" --model "${PANEL_MODEL:-VXE}" $([ "${PANEL_LOCKED:-0}" != 0 ] && echo --locked) ${PANEL_SERVER:+--server $PANEL_SERVER} & PANELPID=$!
  trap 'kill $WEB_PID $PANELPID $SOCAT' EXIT
  export LD_PRELOAD="$PWD/stubs/line/bin/ptyioctl.so"
fi
RUN="mono GardeRel/src/bin/Release/net48/GardeRel.exe"
if [ -z "$DISPLAY" ]; then xvfb-run -a -s "-screen 0 1400x1000x24" $RUN; else $RUN; fi
