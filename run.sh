#!/bin/sh
# Starts fractal1 under Mono: on $DISPLAY when one is set, else on a new Xvfb screen.
# The stand-ins of stubs/ take the place of the desktop's xdg-open.
set -e
cd "$(dirname "$0")"
dotnet build src/fractal1.vbproj -nologo -v q
export PATH="$PWD/stubs:$PATH" MONO_IOMAP=all
export FRACTAL1_OPENED="${FRACTAL1_OPENED:-$PWD/opened.log}"
if [ -n "$DISPLAY" ]; then
    exec mono src/bin/Debug/fractal1.exe
else
    exec xvfb-run -a -s "-screen 0 1600x1000x24" mono src/bin/Debug/fractal1.exe
fi
