#!/bin/sh
# Builds everything (the program, the stand-ins in stubs/ and the tests) and runs the tests under Xvfb.
set -e
cd "$(dirname "$0")"
pkill -f "SignalGenerator.exe --host 127.0.0.[0-9]* --port 5125" || true
dotnet build tests/ElbeNo.Tests/ElbeNo.Tests.vbproj -v q -nologo
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all XDG_DATA_HOME="$(mktemp -d)"
xvfb-run -a -s "-screen 0 1400x1000x24" mono --debug "$runner" tests/ElbeNo.Tests/bin/Debug/ElbeNo.Tests.dll -noshadow -noappdomain -parallel none "$@"
