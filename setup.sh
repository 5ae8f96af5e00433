# Sourced by test.sh and start.sh: installs what is missing (Mono, Xvfb, CUPS with cups-pdf) and
# sets up the stand-ins of stubs/. Without a DISPLAY, the caller runs again under xvfb-run.
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || ! command -v cupsd >/dev/null \
    || [ ! -e /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd ] || ! command -v xcalc >/dev/null; then
    sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
    $sudo apt-get update -qq
    DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -qq mono-complete xvfb cups printer-driver-cups-pdf x11-apps >/dev/null
fi
"$here/stubs/printer.sh" >/dev/null 2>&1
export MONO_IOMAP=all
export ALSA_CONFIG_PATH="$here/stubs/alsa-null.conf"
# The CD tray's winmm.dll: stubs/winmm.c built into stubs/bin/libwinmm.so, found by Mono here.
if [ ! -e "$here/stubs/bin/libwinmm.so" ] || [ "$here/stubs/winmm.c" -nt "$here/stubs/bin/libwinmm.so" ]; then
    command -v gcc >/dev/null || { [ "$(id -u)" = 0 ] || sudo=sudo; ${sudo:-} apt-get install -y -qq gcc >/dev/null; }
    mkdir -p "$here/stubs/bin" && gcc -shared -fPIC -o "$here/stubs/bin/libwinmm.so" "$here/stubs/winmm.c"
fi
export LD_LIBRARY_PATH="$here/stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
# The calculator's fixed path, C:\WINDOWS\System32\calc.exe, in the folder start.sh starts the
# program from: Mono's Shell checks it through MONO_IOMAP's name (C:/WINDOWS/System32/calc.exe)
# and starts the name as written; both point at stubs/calc.sh.
bin="$here/src/bin/Debug/net48"
mkdir -p "$bin/C:/WINDOWS/System32"
ln -sf "$here/stubs/calc.sh" "$bin/C:/WINDOWS/System32/calc.exe"
ln -sf "$here/stubs/calc.sh" "$bin/C:\WINDOWS\System32\calc.exe"
