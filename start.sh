#!/bin/sh
# Sets the database up, builds the program and runs it under Mono; under xvfb-run where there is no display.
set -e
cd "$(dirname "$0")"
db/setup.sh
dotnet build src -c Release
if [ -n "$DISPLAY" ]; then
    exec mono src/bin/Release/net48/WindowsApplication16.exe
fi
exec xvfb-run -a mono src/bin/Release/net48/WindowsApplication16.exe
