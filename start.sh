#!/usr/bin/env bash
# Builds and starts the program under Mono from its output folder, with the radio stand-in
# (stubs/) on the serial line COM<n> that its settings file names; the emulator keeps its
# memory in radio.dat beside the program. Without a display it runs under Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
root=$(pwd)
stubs/build.sh > /dev/null
dotnet build src/GARNOVO.vbproj -c Release -nologo -v q
out=$root/src/bin/Release/net48
n=$(sed -n 's/^ *comport *= *\([0-9]*\).*/\1/Ip' "$out/H777D-PMR.ini")
[ "${n:-0}" -gt 0 ] || n=4
stubs/radio-line.sh start "$out" "$n" "$out/radio.dat"
trap '"$root"/stubs/radio-line.sh stop "$out"' EXIT
x=""
[ -n "${DISPLAY:-}" ] || x="xvfb-run -a"
cd "$out"
MONO_IOMAP=all LD_PRELOAD="$root/stubs/native/bin/libptyserial.so" LD_LIBRARY_PATH="$root/stubs/native/bin" \
    $x mono GARNOVO.exe
