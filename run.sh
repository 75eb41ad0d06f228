#!/usr/bin/env bash
# Builds everything, then runs the tests (`bash run.sh test`) or starts the program (`bash run.sh`)
# with the stand-ins from stubs/. Starts its own X display under Xvfb when there is none.
set -e
cd "$(dirname "$0")"
[ -n "$DISPLAY" ] || exec xvfb-run -a bash "$0" "$@"
for project in tests/GarleVia.Tests.vbproj stubs/mono-webkit/mono-webkit.vbproj stubs/iplocator/iplocator.vbproj; do
  dotnet build "$project" -nologo -clp:ErrorsOnly
done
port=${LOCATOR_PORT:-18180}
(cd stubs/iplocator && exec dotnet bin/Debug/net10.0/iplocator.dll "$port") & locator=$!
trap 'kill $locator' EXIT
export MONO_BROWSER_ENGINE=webkit MONO_PATH="$PWD/stubs/mono-webkit/bin/Debug/net48" http_proxy="http://127.0.0.1:$port"
export PATH="$PWD/stubs/bin:$PATH"
if [ "$1" = test ]; then dotnet test tests/GarleVia.Tests.vbproj --no-build; else mono src/bin/Debug/net48/GarleVia.exe; fi
