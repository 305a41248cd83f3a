#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Xvfb with the
# pseudo-terminal library preloaded; each test makes its own virtual cable to the rig stand-in.
set -euo pipefail
root="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
mkdir -p "$root/build"
gcc -shared -fPIC -o "$root/build/ptyioctl.so" "$root/stubs/ptyioctl.c" -ldl
dotnet build "$root/tests/AlsaRia.Tests.vbproj" -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# The settings live in a new folder each run, so every run starts from their defaults; it is the
# file dialogs' desktop too (they refuse a desktop that does not exist).
data="$(mktemp -d)"
export PATH="$root/stubs/mail:$PATH" MONO_IOMAP=all XDG_DATA_HOME="$data" XDG_DESKTOP_DIR="$data" \
    ALSA_CONFIG_PATH="$root/stubs/sound/asound.conf"
cd "$root/tests/bin/Debug/net48"
log="$root/build/tests.log"
# The log goes to a file, not a pipe: a cable left by a crashed run would hold a pipe open.
run() {
    status=0
    timeout -k 30 300 xvfb-run -a env LD_PRELOAD="$root/build/ptyioctl.so" mono "$runner" AlsaRia.Tests.dll -parallel none "$@" > "$log" 2>&1 || status=$?
    pkill -f "socat pty,link=${ALSARIA_TEST_PORT:-/dev/ttyUSB7}," || true
    rm -f "${ALSARIA_TEST_PORT:-/dev/ttyUSB7}"
    cat "$log"
    awk -F'[:,]' '/Total:/ { print $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed, " $8 + 0 " skipped" }' "$log"
}
# Mono 6.8 now and then crashes during a run (libgdiplus is not safe against fonts freed on the
# finalizer thread; RigSession makes that rare), or its WinForms loses a race (the band scope and
# SWR sweeps touch the window from their worker threads): the failed tests (after a crash, the
# whole run) get up to two more tries, and fail for good if they fail every time.
suite() {
    for try in 1 2 3; do
        run "$@"
        [ "$status" -eq 0 ] && return 0
        failed=$(sed -n 's/^ *\([A-Za-z0-9_.]*\) \[FAIL\]$/-method \1/p' "$log")
        if grep -q "Total:" "$log" && [ -n "$failed" ]; then set -- $failed; fi
        [ "$try" -lt 3 ] && echo "== trying again: $*"
    done
    return "$status"
}
if [ "$#" -gt 0 ]; then
    suite "$@"
else
    # Each test class in a process of its own, so that a crash costs only that class's tests.
    result=0
    for class in "$root"/tests/*Tests.vb; do
        suite -class "AlsaRia.Tests.$(basename "$class" .vb)" || result=1
    done
    exit "$result"
fi
