#!/bin/sh
# Starts fractal1 under Mono: on $DISPLAY when one is set, else on a new Xvfb screen.
# The stand-ins of stubs/ take the place of the desktop's xdg-open and of the MIDI devices:
# lines of hex bytes appended to $FRACTAL1_MIDI_IN arrive at MIDI In, MIDI Out writes to $FRACTAL1_MIDI_OUT.
set -e
cd "$(dirname "$0")"
dotnet build src/fractal1.vbproj -nologo -v q
export PATH="$PWD/stubs:$PATH" MONO_IOMAP=all
export FRACTAL1_OPENED="${FRACTAL1_OPENED:-$PWD/opened.log}"
export FRACTAL1_MIDI_IN="${FRACTAL1_MIDI_IN:-$PWD/midi-in.txt}" FRACTAL1_MIDI_OUT="${FRACTAL1_MIDI_OUT:-$PWD/midi-out.txt}"
touch "$FRACTAL1_MIDI_IN"
if [ -n "$DISPLAY" ]; then
    exec mono src/bin/Debug/fractal1.exe
else
    exec xvfb-run -a -s "-screen 0 1600x1000x24" mono src/bin/Debug/fractal1.exe
fi
