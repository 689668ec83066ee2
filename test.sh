#!/bin/bash
# Builds everything (the program, the stand-ins in stubs/ and the tests) and runs the tests under
# Xvfb. The result is taken from the runner's summary: under Mono, WinForms finalizers can fail
# while the process shuts down, after every result is in.
set -e
cd "$(dirname "$0")"
dotnet build tests/ElbeNo.Tests/ElbeNo.Tests.vbproj -v q -nologo
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all XDG_DATA_HOME="$(mktemp -d)"
log="$XDG_DATA_HOME/test.log"
# a hung run dumps its threads into the log (SIGQUIT), then ends
xvfb-run -a -s "-screen 0 1400x1000x24" timeout -k 10 -s QUIT 1800 mono --debug "$runner" tests/ElbeNo.Tests/bin/Debug/ElbeNo.Tests.dll -noshadow -noappdomain -parallel none "$@" 2>&1 | tee "$log" || true
read -r total errors failed <<<"$(grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*" "$log" | tail -1 | tr -dc '0-9 ')"
echo "$((${total:-0} - ${errors:-0} - ${failed:-0})) passed, $((${errors:-0} + ${failed:-0})) failed"
[ "${total:-0}" -gt 0 ] && [ "$((errors + failed))" -eq 0 ]
