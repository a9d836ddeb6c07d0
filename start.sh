#!/usr/bin/env bash
# Builds and starts Quavevo under Mono; needs a display (DISPLAY set, or: xvfb-run -a ./start.sh).
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
export ALSA_CONFIG_PATH="$PWD/stubs/alsa/asound.conf"  # null sound device: My.Computer.Audio.Play completes without a sound card
export PATH="$PWD/stubs/netstat:$PATH"  # Windows' netstat -b (024 Form1)
for b in stubs/*/build.sh; do [ -f "$b" ] && bash "$b"; done
dotnet build 000_QuavevoHost/src/QuavevoHost.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/graph-api/GraphApi.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/lorsaria-services/LorsariaServices.vbproj -nologo -v q -clp:ErrorsOnly
cd 000_QuavevoHost/src/bin/Debug
python3 ../../../../stubs/smtp/smtp_sink.py 2525 "${TMPDIR:-/tmp}/quavevo-mail" $$ &  # 001 mail settings point at 127.0.0.1:2525
tail --pid=$$ -f /dev/null | mono ../../../../stubs/graph-api/bin/Debug/graph-api.exe 5090 quavevo:quavevo-token &  # 010 settings (App.config) point at 127.0.0.1:5090; ends with the program
{ tail --pid=$$ -f /dev/null; echo quit; } | mono ../../../../stubs/lorsaria-services/bin/Debug/lorsaria-services.exe 5091 pool:lorsaria-token:worker1=400 &  # 006 PoolBaseAddress default; ends with the program
exec mono QuavevoHost.exe "$@"
