#!/usr/bin/env bash
# Builds the K8055D.dll stand-in (k8055.c) where Mono looks for it: next to the host exe and the tests.
# Mono maps "K8055D.dll" to libK8055D.so and "K8055D.DLL" to libK8055D.DLL.so (a link to the same library).
set -euo pipefail
cd "$(dirname "$0")/../.."
for d in 000_QuavevoHost/src/bin/Debug tests/Quavevo.Tests/bin/Debug; do
  mkdir -p "$d"
  gcc -shared -fPIC -O2 -o "$d/libK8055D.so" stubs/k8055/k8055.c
  ln -sf libK8055D.so "$d/libK8055D.DLL.so"
done
