#!/usr/bin/env bash
# Installs what running the program here needs and this machine lacks: Mono (the .NET Framework
# runtime), Xvfb (a display), the LAME encoder, and gcc with the X11 headers for the native
# stand-ins in stubs/native, and xdotool, with which the tests hold keys down on the display and
# find the windows mapped there.
need=""
command -v mono >/dev/null || need="$need mono-devel"
command -v xvfb-run >/dev/null || need="$need xvfb xauth"
command -v lame >/dev/null || need="$need lame"
command -v gcc >/dev/null || need="$need gcc"
command -v xdotool >/dev/null || need="$need xdotool"
[ -e /usr/include/X11/Xlib.h ] || need="$need libx11-dev"
if [ -n "$need" ]; then
    apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $need
fi
