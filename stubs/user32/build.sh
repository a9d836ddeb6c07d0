#!/usr/bin/env bash
# Builds the user32.dll stand-in as libuser32.so; 015_YASH/src/App.vbproj copies it beside App.dll, where Mono finds it.
set -euo pipefail
cd "$(dirname "$0")"
[ libuser32.so -nt user32.c ] || gcc -shared -fPIC -O2 -o libuser32.so user32.c
