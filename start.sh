#!/usr/bin/env bash
# Builds and starts Quavevo under Mono; needs a display (DISPLAY set, or: xvfb-run -a ./start.sh).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
for b in stubs/*/build.sh; do [ -f "$b" ] && bash "$b"; done
dotnet build 000_QuavevoHost/src/QuavevoHost.vbproj -nologo -v q -clp:ErrorsOnly
cd 000_QuavevoHost/src/bin/Debug
exec mono QuavevoHost.exe "$@"
