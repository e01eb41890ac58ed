#!/usr/bin/env bash
# Starts DrasaRex with the lamp stand-in attached: socat makes the serial cable (a pty pair), the
# lamp answers on one end and the program's port box points at the other (Comportname in
# PSLLC.ini). Uses $DISPLAY, or starts Xvfb on :7 when none is set. Arguments go to the lamp,
# e.g. --model Err. The lamp prints what it answers and keeps memory.txt and firmware.bin in
# /tmp/drasarex-link.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/scripts/setup.sh"
link=/tmp/drasarex-link
mkdir -p "$link"
pids=()
trap 'kill "${pids[@]}" 2>/dev/null' EXIT
if [ -z "${DISPLAY:-}" ]; then
    Xvfb :7 -screen 0 1280x900x24 & pids+=($!)
    export DISPLAY=:7
fi
socat pty,raw,echo=0,link="$link/program" pty,raw,echo=0,link="$link/lamp" & pids+=($!)
while [ ! -e "$link/lamp" ]; do sleep 0.1; done
export MONO_IOMAP=all LD_PRELOAD="$root/stubs/Lamp/ptyserial.so"
mono "$root/stubs/Lamp/bin/Debug/net48/Lamp.exe" "$link/lamp" --save "$link" "$@" & pids+=($!)
app="$root/DrasaRex/bin/Debug/net48"
ini="$app/PSLLC.ini"
if grep -q '^Comportname=' "$ini" 2>/dev/null; then
    sed -i "s|^Comportname=.*|Comportname=$link/program|" "$ini"
elif grep -q '^\[Settings\]' "$ini" 2>/dev/null; then
    sed -i "/^\[Settings\]/a Comportname=$link/program" "$ini"
else
    printf '[Settings]\nComportname=%s\n' "$link/program" >> "$ini"
fi
cd "$app"
mono DrasaRex.exe
