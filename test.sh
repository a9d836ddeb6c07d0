#!/usr/bin/env bash
# Builds the solution and runs every test under Mono inside Xvfb; ends with "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
export ALSA_CONFIG_PATH="$PWD/stubs/alsa/asound.conf"  # null sound device: My.Computer.Audio.Play completes without a sound card
export PATH="$PWD/stubs/netstat:$PATH"  # Windows' netstat -b (024 Form1)
for b in stubs/*/build.sh; do [ -f "$b" ] && bash "$b"; done
dotnet build Quavevo.sln -nologo -v q -clp:ErrorsOnly
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
log=$(mktemp)
set +e
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" \
  tests/Quavevo.Tests/bin/Debug/Quavevo.Tests.dll \
  tests/Quavevo.CSharp.Tests/bin/Debug/Quavevo.CSharp.Tests.dll -noshadow "$@" 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
set -e
awk '/Total: +[0-9]+, Errors: +[0-9]+, Failed: +[0-9]+, Skipped: +[0-9]+/ && !/GRAND/ {
  gsub(/,/, ""); for (i = 1; i <= NF; i++) { if ($i == "Total:") t += $(i+1); if ($i == "Errors:") e += $(i+1); if ($i == "Failed:") f += $(i+1); if ($i == "Skipped:") s += $(i+1) } }
  END { printf "%d passed, %d failed, %d skipped\n", t - f - e - s, f + e, s }' "$log"
rm -f "$log"
exit $rc
