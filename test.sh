#!/usr/bin/env bash
# Builds the program and its tests, runs every test under Mono and Xvfb, and ends with a line
# "N passed, N failed".
cd "$(dirname "$0")"
. ./setup.sh
[ -n "${DISPLAY:-}" ] || exec xvfb-run -a -s "-screen 0 1280x1024x24" "$(pwd)/$(basename "$0")" "$@"
if ! dotnet build tests/HerdBooks.Tests.vbproj -nologo -v q; then
    echo "0 passed, 1 failed"
    exit 1
fi
log=$(mktemp)
runner=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
# Settings of their own (Mono keeps user.config under XDG_DATA_HOME), apart from other runs.
# MONO_DEBUG: a native crash ends the run at once; Mono's crash report can hang in it for good.
# Mono's libgdiplus was seen to crash now and then (a double free as its finalizer thread frees a
# font); a run it ends before the summary is made again, up to three runs in all.
for run in 1 2 3; do
    MONO_DEBUG=no-gdb-backtrace XDG_DATA_HOME=$(mktemp -d) mono "$runner" tests/bin/Debug/net48/HerdBooks.Tests.dll -noshadow "$@" | tee "$log"
    if grep -qE "Total: [0-9]+" "$log" || ! grep -q "Native Crash Reporting" "$log"; then break; fi
done
summary=$(grep -E "Total: [0-9]+" "$log" | tail -n 1)
count() { echo "$summary" | grep -oE "$1: [0-9]+" | grep -oE "[0-9]+" || echo 0; }
total=$(count Total); errors=$(count Errors); failed=$(count Failed); skipped=$(count Skipped)
if [ -z "$summary" ]; then errors=1; fi
echo "$((total - failed - errors - skipped)) passed, $((failed + errors)) failed"
[ $((failed + errors)) = 0 ]
