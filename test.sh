#!/usr/bin/env bash
# Builds the board stand-in, both programs and their tests, and runs every test under Mono
# on a virtual display. Installs Mono, Xvfb and gcc from Debian's packages when missing.
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v gcc >/dev/null; then
    apt-get update
    apt-get install -y mono-complete xvfb xauth gcc
fi
gcc -shared -fPIC -Wall -Werror -o stubs/libedu05d.so stubs/edu05d.c
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
export LD_LIBRARY_PATH="$PWD/stubs${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
for tests in 001_ReadButton/tests/ReadButtonTests 002_SetLED/tests/SetLEDTests; do
    dotnet build "$tests.vbproj" -nologo -v q
    xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
        "$(dirname "$tests")/bin/Debug/net48/$(basename "$tests").dll" -noappdomain
done
