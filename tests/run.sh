#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Xvfb with the
# pseudo-terminal library preloaded; each test makes its own virtual cable to the rig stand-in.
set -euo pipefail
root="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
mkdir -p "$root/build"
gcc -shared -fPIC -o "$root/build/ptyioctl.so" "$root/stubs/ptyioctl.c" -ldl
dotnet build "$root/tests/AlsaRia.Tests.vbproj" -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# The settings live in a new folder each run, so every run starts from their defaults.
export PATH="$root/stubs/mail:$PATH" MONO_IOMAP=all XDG_DATA_HOME="$(mktemp -d)"
cd "$root/tests/bin/Debug/net48"
status=0
timeout 1800 xvfb-run -a env LD_PRELOAD="$root/build/ptyioctl.so" mono "$runner" AlsaRia.Tests.dll -parallel none "$@" \
    | tee "$root/build/tests.log" || status=$?
awk -F'[:,]' '/Total:/ { print $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed, " $8 + 0 " skipped" }' "$root/build/tests.log"
exit "$status"
