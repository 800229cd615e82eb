#!/bin/sh
# Builds SelvoTix Document Tools and starts it under Mono, with MONO_IOMAP=all, from its output
# folder. Under Mono, Quick Setup's recommended paths (C:\Bririzo_RevHst\..., C:\ContentGuideExtractor\...)
# are folders below the output folder: those folders and the stand-in tools are laid there first.
# Mono starts a program at C:\X\Y.exe from /X/Y.exe (it drops the drive letter), so /Bririzo_RevHst
# and /ContentGuideExtractor are made links to the same folders: this needs write access to /.
# Mono's File.Exists and Directory.Exists don't see a relative C:\ path, so the two that the program
# tests stand under their Windows path, written literally: a link of that name to the output folder,
# and the error log itself, which C:/Bririzo_RevHst/ErrorLog.txt links to. Mono's File.Exists sees a
# dangling link, so the log's link points the other way: the first error logged creates the file.
# Given a screen's name (./start.sh Form1), it starts the README's example, which opens that screen,
# in place of the program.
set -e
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/tests/QuaroNex.Tests" -c Release
[ -z "$1" ] || dotnet build "$root/examples/OtherScreens" -c Release
cd "$root/src/bin/Release/net48"
mkdir -p C:/Bririzo_RevHst/PreviousRelease C:/Bririzo_RevHst/NewBuild C:/Bririzo_RevHst/Output
cp "$root/stubs/RevisionHistory/bin/Release/net48/RevisionHistory.exe" C:/Bririzo_RevHst/
mkdir -p C:/ContentGuideExtractor/Repository C:/ContentGuideExtractor/Output C:/temp
cp "$root/stubs/ContentGuideExtract/bin/Release/net48/ContentGuideExtract.exe" C:/ContentGuideExtractor/
ln -sfn "$PWD/C:/Bririzo_RevHst" /Bririzo_RevHst
ln -sfn "$PWD/C:/ContentGuideExtractor" /ContentGuideExtractor
ln -sfn C:/Bririzo_RevHst/Output 'C:\Bririzo_RevHst\Output'
ln -sfn '../../C:\Bririzo_RevHst\ErrorLog.txt' C:/Bririzo_RevHst/ErrorLog.txt
[ -z "$1" ] || MONO_IOMAP=all exec mono "$root/examples/OtherScreens/bin/Release/net48/OtherScreens.exe" "$1"
MONO_IOMAP=all exec mono QuaroNex.exe
