#!/bin/bash
# Builds VETHCHART and starts it in its own folder, on $DISPLAY or, where there is none, under
# Xvfb with openbox on display :90.
set -e
cd "$(dirname "$0")"
dotnet build src/VETHCHART.vbproj -c Release
export MONO_MWF_SCALING=disable MONO_IOMAP=all MONO_HELP_VIEWER=xchm
if [ "$(id -u)" = 0 ] && ! pgrep -x cupsd > /dev/null; then
    cupsd
fi
if [ -z "$DISPLAY" ]; then
    export DISPLAY=:90
    Xvfb $DISPLAY -screen 0 1280x1024x24 -nolisten tcp &
    sleep 2
    openbox &
    sleep 1
fi
cd src/bin/Release/net48
# Mono names another running copy after the runtime's file, so the runtime runs here under the
# program's name, and MainForm's 二重起動 check sees a second copy.
[ -x VETHCHART ] || cp "$(readlink -f "$(command -v mono)")" VETHCHART
exec ./VETHCHART VETHCHART.exe
