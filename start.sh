#!/bin/sh
# Builds SelvoTix Document Tools and starts it under Mono from its output folder.
set -e
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/src" -c Release
cd "$root/src/bin/Release/net48"
MONO_IOMAP=all exec mono QuaroNex.exe
