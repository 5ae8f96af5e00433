#!/bin/sh
# Calculator stand-in: Tools > Use Calculator starts the Windows calculator by its fixed path,
# C:\WINDOWS\System32\calc.exe, a host program this machine lacks. setup.sh makes that path in
# the program's folder point here, and this starts Debian's xcalc (x11-apps) in its place.
exec xcalc "$@"
