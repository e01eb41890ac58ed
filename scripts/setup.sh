#!/usr/bin/env bash
# Installs the Debian packages DrasaRex needs (where missing), then builds the program, its
# stand-ins, the cable library and the tests.
set -euo pipefail
cd "$(dirname "$0")/.."
packages="mono-devel libmono-system-windows-forms4.0-cil xvfb socat"
missing=$(for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y $missing
fi
gcc -shared -fPIC -O2 -o stubs/Lamp/ptyserial.so stubs/Lamp/ptyserial.c -ldl
dotnet build tests/DrasaRex.Tests/DrasaRex.Tests.vbproj -nologo -v quiet
