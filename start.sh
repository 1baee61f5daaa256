#!/usr/bin/env bash
# Starts the program against the unit's stand-in: socat puts the stand-in behind /dev/ttyUSB0
# (its memory kept in stubs/memoria.bin), then the program runs with mono on $DISPLAY.
# Optional arguments go to the stand-in, e.g. io="1|0|0|0|0|1|0" (inputs and relays).
set -e
cd "$(dirname "$0")"
source stubs/prepara.sh
dotnet build -nologo -v q src >/dev/null
socat pty,raw,echo=0,link=/dev/ttyUSB0 EXEC:"mono $UNITA_EXE memoria=$PWD/stubs/memoria.bin $*" &
socat_pid=$!
trap 'kill $socat_pid 2>/dev/null' EXIT
sleep 1
LD_PRELOAD="$MODEMLINES" mono src/bin/Debug/net48/AnticollisioneClient.exe
