#!/usr/bin/env bash
# Builds and runs the tests: the unit's stand-in behind /dev/ttyUSB5 (inputs and relays
# 1|0|1|0|0|1|1, a fresh memory file), a port where nothing answers behind /dev/ttyUSB6, and
# Xvfb when no DISPLAY is set; all of them are stopped at the end.
set -e
cd "$(dirname "$0")"
source stubs/prepara.sh
pids=()
trap 'kill "${pids[@]}" 2>/dev/null' EXIT
memoria="$PWD/stubs/bin/memoria-test.bin"
rm -f "$memoria"
socat pty,raw,echo=0,link=/dev/ttyUSB5 EXEC:"mono $UNITA_EXE memoria=$memoria io=1|0|1|0|0|1|1" &
pids+=($!); export UNITA_PID=$!
socat pty,raw,echo=0,link=/dev/ttyUSB6 EXEC:"sleep 3600" &
pids+=($!)
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  pids+=($!); export DISPLAY=:97
fi
sleep 2
LD_PRELOAD="$MODEMLINES" dotnet test tests "$@"
