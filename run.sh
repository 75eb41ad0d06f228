#!/usr/bin/env bash
# Builds everything, then runs the tests (`bash run.sh test`) or starts the program (`bash run.sh`)
# with the stand-ins from stubs/. Starts its own X display under Xvfb when there is none.
set -e
cd "$(dirname "$0")"
[ -n "$DISPLAY" ] || exec xvfb-run -a bash "$0" "$@"
dotnet build tests/GarleVia.Tests.vbproj -v q -nologo
export PATH="$PWD/stubs/bin:$PATH"
if [ "$1" = test ]; then dotnet test tests/GarleVia.Tests.vbproj --no-build; else mono src/bin/Debug/net48/GarleVia.exe; fi
