#!/bin/sh
# Installs what fractal1 needs (Debian's Mono and Xvfb), builds it and its tests, and runs the
# tests under Xvfb. The last line of the run is "N passed, N failed".
set -e
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null; then
    SUDO=""; [ "$(id -u)" = 0 ] || SUDO=sudo
    $SUDO apt-get update -q
    DEBIAN_FRONTEND=noninteractive $SUDO apt-get install -y -q mono-complete xvfb xauth
fi
dotnet build tests/fractal1.Tests.vbproj -nologo -v q
export PATH="$PWD/stubs:$PATH" MONO_IOMAP=all
export FRACTAL1_MIDI_IN="$PWD/tests/bin/midi-in.txt" FRACTAL1_MIDI_OUT="$PWD/tests/bin/midi-out.txt"
cd tests/bin/Debug
xvfb-run -a -s "-screen 0 1600x1000x24" mono fractal1.Tests.exe
