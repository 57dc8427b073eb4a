#!/usr/bin/env bash
# Builds one program and starts it on the board stand-in in stubs/, with the board folder
# that EDU05_BOARD names.  Usage: ./start.sh 001_ReadButton | ./start.sh 002_SetLED
set -euo pipefail
cd "$(dirname "$0")"
case "${1:-}" in
    001_ReadButton) name=ReadButton ;;
    002_SetLED) name=SetLED ;;
    *) echo "usage: $0 001_ReadButton|002_SetLED" >&2; exit 2 ;;
esac
gcc -shared -fPIC -o stubs/libedu05d.so stubs/edu05d.c
dotnet build "$1/src/$name.vbproj" -nologo -v q
export LD_LIBRARY_PATH="$PWD/stubs${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
exec mono "$1/src/bin/Debug/net48/$name.exe"
