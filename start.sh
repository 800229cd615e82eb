#!/bin/sh
# Builds SelvoTix Document Tools and starts it under Mono, with MONO_IOMAP=all, from its output
# folder. Under Mono, Quick Setup's recommended paths (C:\Bririzo_RevHst\...) are folders below
# the output folder: the stand-in RevisionHistory.exe and those folders are laid there first.
# Mono starts a program at C:\X\Y.exe from /X/Y.exe (it drops the drive letter), so /Bririzo_RevHst
# is made a link to the same folder: this needs write access to /.
set -e
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/tests/QuaroNex.Tests" -c Release
cd "$root/src/bin/Release/net48"
mkdir -p C:/Bririzo_RevHst/PreviousRelease C:/Bririzo_RevHst/NewBuild C:/Bririzo_RevHst/Output
cp "$root/stubs/RevisionHistory/bin/Release/net48/RevisionHistory.exe" C:/Bririzo_RevHst/
ln -sfn "$PWD/C:/Bririzo_RevHst" /Bririzo_RevHst
MONO_IOMAP=all exec mono QuaroNex.exe
