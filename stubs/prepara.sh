#!/usr/bin/env bash
# Builds the unit's stand-in (stubs/UnitaSimulata) and the modem-line preload
# (stubs/bin/modemlines.so). Sourced by start.sh and test.sh.
set -e
stubs="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
mkdir -p "$stubs/bin"
gcc -shared -fPIC -O2 -o "$stubs/bin/modemlines.so" "$stubs/modemlines.c" -ldl
dotnet build -nologo -v q "$stubs/UnitaSimulata" >/dev/null
export UNITA_EXE="$stubs/UnitaSimulata/bin/Debug/net48/UnitaSimulata.exe"
export MODEMLINES="$stubs/bin/modemlines.so"
export MONO_IOMAP=all
