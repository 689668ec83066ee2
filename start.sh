#!/bin/sh
# Starts the stand-ins (the signal generator on 127.0.0.1:5025, stubs/SignalGenerator, and the
# update server on 127.0.0.1:8089, stubs/UpdateServer), then the program with the transport
# settings and its HTTP proxy pointing at them; a setting already in the environment is kept.
# stubs/ goes on the PATH for the installer stand-in (stubs/msiexec).
# Build first: ./test.sh, or dotnet build tests/ElbeNo.Tests/ElbeNo.Tests.vbproj (builds everything).
# A second instrument: SECOND=1 ./start.sh adds a dual-channel stand-in on 127.0.0.2.
cd "$(dirname "$0")"
export AP_COMM_PORT="${AP_COMM_PORT:-5025}" AP_COMM_FIND_HOSTS="${AP_COMM_FIND_HOSTS:-127.0.0.1}"
export AP_COMM_VISA_HOST="${AP_COMM_VISA_HOST-127.0.0.1}" MONO_IOMAP=all PATH="$PWD/stubs:$PATH"
export http_proxy="${http_proxy:-http://127.0.0.1:8089}"
mono stubs/SignalGenerator/bin/Debug/SignalGenerator.exe --host 127.0.0.1 --port "$AP_COMM_PORT" & pids=$!
mono stubs/UpdateServer/bin/Debug/UpdateServer.exe --port 8089 & pids="$pids $!"
if [ -n "$SECOND" ]; then
  mono stubs/SignalGenerator/bin/Debug/SignalGenerator.exe --host 127.0.0.2 --port "$AP_COMM_PORT" --serial 111-005000004-0001 & pids="$pids $!"
  AP_COMM_FIND_HOSTS="$AP_COMM_FIND_HOSTS,127.0.0.2"
fi
sleep 1
mono src/bin/Debug/ElbeNo.exe "$@"
kill $pids 2>/dev/null
