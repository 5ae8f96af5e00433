# Sourced by test.sh and start.sh: installs what is missing (Mono, Xvfb, CUPS with cups-pdf),
# starts an Xvfb screen when there is none, and sets up the stand-ins of stubs/.
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || ! command -v cupsd >/dev/null \
    || [ ! -e /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd ]; then
    sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
    $sudo apt-get update -qq
    DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -qq mono-complete xvfb cups printer-driver-cups-pdf >/dev/null
fi
if [ -z "${DISPLAY:-}" ]; then
    for n in 99 98 97 96 95; do
        if [ ! -e /tmp/.X11-unix/X$n ]; then
            Xvfb :$n -screen 0 1280x1024x24 >/dev/null 2>&1 &
            export DISPLAY=:$n
            for i in 1 2 3 4 5 6 7 8 9 10; do [ -e /tmp/.X11-unix/X$n ] && break; sleep 0.5; done
            break
        fi
    done
fi
"$here/stubs/printer.sh" >/dev/null 2>&1
export MONO_IOMAP=all
export ALSA_CONFIG_PATH="$here/stubs/alsa-null.conf"
