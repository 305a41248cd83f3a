#!/usr/bin/env bash
# Virtual serial cable to the transceiver stand-in (FT 950 / FT 2000).
# socat joins two pseudo-terminals: the program end (default /dev/ttyUSB9, listed among the
# machine's serial ports) and the rig end, in a temporary folder, where stubs/rig's Rig.exe
# answers CAT. Runs until killed (TERM/INT), then stops socat and the rig.
#
#   stubs/cable.sh [950|2000] [program end]      (any order)
#   environment: ALSARIA_MODEL (950), ALSARIA_PORT (/dev/ttyUSB9),
#                ALSARIA_READY_FILE (touched once the rig is listening)
set -u
here="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
root="$(dirname "$here")"
model="${ALSARIA_MODEL:-950}"
port="${ALSARIA_PORT:-/dev/ttyUSB9}"
for arg in "$@"; do
    case "$arg" in
        950|2000) model="$arg" ;;
        /*) port="$arg" ;;
        *) echo "usage: $0 [950|2000] [program end path]" >&2; exit 2 ;;
    esac
done

rig_exe="$root/build/rig/Rig.exe"
if [ ! -f "$rig_exe" ] || [ -n "$(find "$here/rig" -name '*.vb*' -newer "$rig_exe" -not -path '*/obj/*' -not -path '*/bin/*')" ]; then
    dotnet build "$here/rig/Rig.vbproj" -o "$root/build/rig" >&2 || exit 1
fi

if [ -L "$port" ] && [ ! -e "$port" ]; then rm -f "$port"; fi      # left over from a killed cable
if [ -e "$port" ]; then echo "cable: $port already exists (another cable or a real port)" >&2; exit 1; fi

work="$(mktemp -d -t alsaria-cable.XXXXXX)"
socat_pid="" rig_pid=""
stop() {
    trap - EXIT INT TERM HUP
    [ -n "$rig_pid" ] && kill "$rig_pid" 2>/dev/null
    [ -n "$socat_pid" ] && kill "$socat_pid" 2>/dev/null
    wait 2>/dev/null
    rm -f "$work/rig"
    if [ -L "$port" ] && [ ! -e "$port" ]; then rm -f "$port"; fi
    echo "cable: stopped (logs in $work)" >&2
}
trap stop EXIT
trap 'exit 0' INT TERM HUP

socat pty,link="$port",raw,echo=0 pty,link="$work/rig",raw,echo=0 2>"$work/socat.log" &
socat_pid=$!
for _ in $(seq 50); do [ -e "$work/rig" ] && [ -e "$port" ] && break; sleep 0.1; done
if [ ! -e "$work/rig" ]; then echo "cable: socat did not start, see $work/socat.log" >&2; exit 1; fi

mono "$rig_exe" "$work/rig" "$model" >"$work/rig.log" 2>&1 &
rig_pid=$!
for _ in $(seq 100); do grep -q "^rig stand-in" "$work/rig.log" 2>/dev/null && break; sleep 0.1; done
if ! kill -0 "$rig_pid" 2>/dev/null; then echo "cable: rig did not start, see $work/rig.log" >&2; exit 1; fi

echo "cable: program end $port, rig end $work/rig, FT $model; rig log $work/rig.log" >&2
[ -n "${ALSARIA_READY_FILE:-}" ] && touch "$ALSARIA_READY_FILE"

wait -n "$socat_pid" "$rig_pid"
echo "cable: socat or the rig ended" >&2
exit 1
