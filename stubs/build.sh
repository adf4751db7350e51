#!/usr/bin/env bash
# Builds the native stand-ins for the Windows DLLs (stubs/*.c) into stubs/bin/lib<Name>.so,
# where Mono finds them through LD_LIBRARY_PATH (see .ci/run). Works from any directory.
set -euo pipefail
cd "$(dirname "${BASH_SOURCE[0]}")/.."
mkdir -p stubs/bin
for src in stubs/*.c; do
  name=$(basename "$src" .c)
  gcc -shared -fPIC -O2 -Wall -Wextra -o "stubs/bin/lib${name}.so" "$src"
done
