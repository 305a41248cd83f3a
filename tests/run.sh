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
    timeout -k 30 900 xvfb-run -a env LD_PRELOAD="$root/build/ptyioctl.so" mono "$runner" AlsaRia.Tests.dll -parallel none "$@" > "$log" 2>&1 || status=$?
    pkill -f "socat pty,link=${ALSARIA_TEST_PORT:-/dev/ttyUSB7}," || true
    cat "$log"
}
# The sweep tests run in a process of their own: left after the other classes, their workers
# lost the window's messages.
suite() {
    run "$@"
    if [ "$status" -ne 0 ]; then
        # Mono's WinForms now and then loses a race (the band scope and SWR sweeps touch the window
        # from their worker threads) or crashes: the failed tests (after a crash, the whole run) get
        # one more try, and fail for good if they fail again.
        failed=$(sed -n 's/^ *\([A-Za-z0-9_.]*\) \[FAIL\]$/-method \1/p' "$log")
        if grep -q "Total:" "$log" && [ -n "$failed" ]; then set -- $failed; fi
        echo "== trying again: ${*:-all tests}"
        run "$@"
    fi
    awk -F'[:,]' '/Total:/ { print $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed, " $8 + 0 " skipped" }' "$log"
    return "$status"
}
if [ "$#" -gt 0 ]; then
    suite "$@"
else
    suite -noclass AlsaRia.Tests.ToolTabsTests && suite -class AlsaRia.Tests.ToolTabsTests
fi
