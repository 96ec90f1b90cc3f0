#!/bin/sh
# Builds DUET and its tests, then runs the tests with mono on a virtual display. Mono keeps the
# registry under $HOME/.mono, so the tests run with a HOME of their own and the user's DUET
# settings stay as they are.
set -e
cd "$(dirname "$0")"
dotnet build -c Release
export MONO_IOMAP=all
TEST_HOME="$(mktemp -d)"
cd bin/Release/net48
# The program's own End, run when mono ends its thread after the last test, turns the runner's
# exit status into 0, so the run is judged by the runner's summary line.
HOME="$TEST_HOME" timeout 1800 xvfb-run -a -s "-screen 0 1600x1000x24" mono xunit.console.exe Tests.dll -noappdomain "$@" | tee "$TEST_HOME/run.log"
grep -q "Errors: 0, Failed: 0," "$TEST_HOME/run.log"
