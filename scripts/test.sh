#!/usr/bin/env bash
# Builds DrasaRex and runs its tests under Mono and Xvfb, against the lamp stand-in on a pty link.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/scripts/setup.sh"
cd "$root/tests/DrasaRex.Tests/bin/Debug/net48"
set +e
xvfb-run -a -s "-screen 0 1280x900x24" env MONO_IOMAP=all LD_PRELOAD="$root/stubs/Lamp/ptyserial.so" \
    mono runner/xunit.console.exe DrasaRex.Tests.dll -noshadow -xml results.xml | grep -v -- ' -> '
status=${PIPESTATUS[0]}
set -e
total=$(grep -o 'total="[0-9]*"' results.xml | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' results.xml | head -1 | tr -dc 0-9)
echo "$((total - failed)) passed, $failed failed"
exit "$status"
