#!/usr/bin/env bash
# Starts the program (src/) under Xvfb against the transceiver stand-in (FT 950 / FT 2000):
# it only answers CAT. Builds what it needs (the program, the preload
# libraries, the rig), starts the virtual cable with the rig (stubs/cable.sh), runs the program
# with LD_PRELOAD (ptyioctl.so: SerialPort.Open on a pty; mailexec.so: mailto: to the mail
# stand-in), MONO_IOMAP=all, the sound-card stand-in and stubs/mail first on PATH, and stops
# cable and rig when the program exits. In the program pick the port /dev/ttyUSB9 (or $ALSARIA_PORT).
#
#   stubs/start.sh [950|2000] [program arguments...]
#   environment: ALSARIA_PORT (/dev/ttyUSB9), ALSARIA_OUTBOX (mail folder, default ./outbox),
#                ALSARIA_APP (an already built program .exe: skips the program build)
set -eu
here="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
root="$(dirname "$here")"
build="$root/build"
model="${ALSARIA_MODEL:-950}"
case "${1:-}" in 950|2000) model="$1"; shift ;; esac
mkdir -p "$build"

if [ -n "${ALSARIA_APP:-}" ]; then
    app="$ALSARIA_APP"
else
    dotnet build "$root/src/AlsaRia.vbproj"
    app="$root/src/bin/Debug/net48/AlsaRia.exe"
fi
gcc -shared -fPIC -o "$build/ptyioctl.so" "$here/ptyioctl.c" -ldl
gcc -shared -fPIC -o "$build/mailexec.so" "$here/mail/mailexec.c" -ldl
dotnet build "$here/rig/Rig.vbproj" -o "$build/rig"

ready="$build/cable.ready.$$"
rm -f "$ready"
ALSARIA_READY_FILE="$ready" "$here/cable.sh" "$model" &
cable_pid=$!
trap 'kill "$cable_pid" 2>/dev/null; wait "$cable_pid" 2>/dev/null; rm -f "$ready"' EXIT
for _ in $(seq 300); do
    [ -e "$ready" ] && break
    kill -0 "$cable_pid" 2>/dev/null || { echo "start: the cable did not start" >&2; exit 1; }
    sleep 0.1
done
[ -e "$ready" ] || { echo "start: the cable is not ready after 30 s" >&2; exit 1; }

# The file dialogs refuse a desktop folder that does not exist: without one they open the build folder.
[ -d "$HOME/Desktop" ] || export XDG_DESKTOP_DIR="${XDG_DESKTOP_DIR:-$build}"
status=0
xvfb-run -a -s "-screen 0 1600x1200x24" env LD_PRELOAD="$build/ptyioctl.so $build/mailexec.so" MONO_IOMAP=all \
    ALSA_CONFIG_PATH="$here/sound/asound.conf" PATH="$here/mail:$PATH" mono "$app" "$@" || status=$?
exit "$status"
