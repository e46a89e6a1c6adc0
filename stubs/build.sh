#!/usr/bin/env bash
# build.sh - builds the STAND-INS / TEST DOUBLES in this folder (not the real program):
#   native/bin/libptyserial.so               LD_PRELOAD shim: Mono SerialPort on a pty
#   native/bin/libuser32.so, libkernel32.so  do-nothing Windows API functions
#   radio/bin/Release/net48/RadioEmulator.exe  the radio emulator
# Safe to run again.
set -euo pipefail
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)

mkdir -p "$here/native/bin"
gcc -Wall -O2 -shared -fPIC -o "$here/native/bin/libptyserial.so" "$here/native/ptyserial.c" -ldl
gcc -Wall -O2 -shared -fPIC -DSTUB_USER32   -o "$here/native/bin/libuser32.so"   "$here/native/winapi.c"
gcc -Wall -O2 -shared -fPIC -DSTUB_KERNEL32 -o "$here/native/bin/libkernel32.so" "$here/native/winapi.c"

dotnet build "$here/radio/RadioEmulator.vbproj" -c Release -nologo -v q

chmod +x "$here/radio-line.sh"
echo "built:"
echo "  $here/native/bin/libptyserial.so"
echo "  $here/native/bin/libuser32.so"
echo "  $here/native/bin/libkernel32.so"
echo "  $here/radio/bin/Release/net48/RadioEmulator.exe"
