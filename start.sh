#!/usr/bin/env bash
# Builds Herd Books and starts it as its users do, from its own folder: the splash, then the
# main page.
cd "$(dirname "$0")"
. ./setup.sh
[ -n "${DISPLAY:-}" ] || exec xvfb-run -a -s "-screen 0 1280x1024x24" "$(pwd)/$(basename "$0")" "$@"
dotnet build src/WindowsApplication1.vbproj -nologo -v q >/dev/null || exit 1
cd src/bin/Debug/net48
exec mono WindowsApplication1.exe "$@"
