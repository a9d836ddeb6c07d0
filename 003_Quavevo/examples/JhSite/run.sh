#!/bin/sh
# Runs the example site on http://127.0.0.1:${1:-8093}/: copies the built Quavevo.dll to bin/, builds the small
# ASP.NET starter stubs/xsp/start.cs (see there why not the xsp4 command) into bin/ and starts it in this folder.
set -e
cd "$(dirname "$0")"
[ -f ../../src/bin/Debug/Quavevo.dll ] || dotnet build ../../src/Quavevo.vbproj -nologo -v q
mkdir -p bin
cp ../../src/bin/Debug/Quavevo.dll bin/
mcs -nologo -out:bin/start.exe -r:System.Web ../../../stubs/xsp/start.cs
exec mono bin/start.exe "${1:-8093}"
