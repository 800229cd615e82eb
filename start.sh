#!/bin/sh
# Builds SelvoTix Document Tools and starts it under Mono, with MONO_IOMAP=all, from its output
# folder. Under Mono, Quick Setup's recommended paths (C:\Bririzo_RevHst\..., C:\ContentGuideExtractor\...)
# are folders below the output folder: those folders and the stand-in tools are laid there first.
# Mono starts a program at C:\X\Y.exe from /X/Y.exe (it drops the drive letter), so /Bririzo_RevHst
# and /ContentGuideExtractor are made links to the same folders: this needs write access to /.
set -e
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/tests/QuaroNex.Tests" -c Release
cd "$root/src/bin/Release/net48"
mkdir -p C:/Bririzo_RevHst/PreviousRelease C:/Bririzo_RevHst/NewBuild C:/Bririzo_RevHst/Output
cp "$root/stubs/RevisionHistory/bin/Release/net48/RevisionHistory.exe" C:/Bririzo_RevHst/
mkdir -p C:/ContentGuideExtractor/Repository C:/ContentGuideExtractor/Output C:/temp
cp "$root/stubs/ContentGuideExtract/bin/Release/net48/ContentGuideExtract.exe" C:/ContentGuideExtractor/
ln -sfn "$PWD/C:/Bririzo_RevHst" /Bririzo_RevHst
ln -sfn "$PWD/C:/ContentGuideExtractor" /ContentGuideExtractor
MONO_IOMAP=all exec mono QuaroNex.exe
