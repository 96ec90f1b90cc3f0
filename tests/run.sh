#!/bin/sh
# Builds DUET and its tests, then runs the tests with mono on a virtual display, with a registry
# of their own (MONO_REGISTRY_PATH) so that the user's DUET settings stay as they are.
set -e
cd "$(dirname "$0")"
dotnet build -c Release
export MONO_IOMAP=all
MONO_REGISTRY_PATH="$(mktemp -d)"
export MONO_REGISTRY_PATH
cd bin/Release/net48
timeout 1800 xvfb-run -a -s "-screen 0 1600x1000x24" mono xunit.console.exe Tests.dll -noappdomain "$@"
