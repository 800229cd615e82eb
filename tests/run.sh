#!/bin/sh
# Builds the program, its stand-ins, its tests and the README's example, then runs the tests under
# Mono. The tests open the program's windows, so this needs an X server: xvfb-run -a sh tests/run.sh
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/tests/QuaroNex.Tests" -c Release
dotnet build "$root/examples/OtherScreens" -c Release
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# The tests keep their settings, registry and C:\ folders in a folder of their own.
work=$(mktemp -d)
trap 'rm -rf "$work"' EXIT
cd "$work"
HOME="$work" MONO_IOMAP=all mono "$runner" "$root/tests/QuaroNex.Tests/bin/Release/net48/QuaroNex.Tests.dll"
