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
XDG_DATA_HOME=$(mktemp -d) mono "$runner" tests/bin/Debug/net48/HerdBooks.Tests.dll -noshadow "$@" | tee "$log"
summary=$(grep -E "Total: [0-9]+" "$log" | tail -n 1)
total=$(echo "$summary" | sed -E 's/.*Total: ([0-9]+).*/\1/')
errors=$(echo "$summary" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
failed=$(echo "$summary" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
skipped=$(echo "$summary" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
if [ -z "$summary" ]; then total=0; errors=1; failed=0; skipped=0; fi
echo "$((total - failed - errors - skipped)) passed, $((failed + errors)) failed"
[ $((failed + errors)) = 0 ]
