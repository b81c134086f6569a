#!/usr/bin/env bash
# Starts the program here with what it needs from stubs/: builds it and the teacher's stand-in,
# puts the native Windows stand-ins beside it, lays out a demo shared folder for this computer
# (SHARE, default ~/branelio-share), points the shipped Branelio.ini at it, seeds the computer
# name in Mono's registry, then runs it under Mono (on an Xvfb display, :57, when none is set).
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
bash "$root/stubs/install.sh"
dotnet build -nologo -v q "$root/stubs/Teacher/Teacher.vbproj"
out=$root/src/BelvoTix/bin/Debug/net48
bash "$root/stubs/native/build.sh" "$out"
share=${SHARE:-$HOME/branelio-share}
host=$(hostname)
reg=/etc/mono/registry/LocalMachine/system/currentcontrolset/control/computername/computername
mkdir -p "$reg"
printf '<values>\n<value name="computername"\ntype="string">%s</value>\n</values>\n' "$host" > "$reg/values.xml"
if [ -z "$DISPLAY" ]; then
    Xvfb :57 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:57
    sleep 1
fi
mono "$root/stubs/Teacher/bin/Debug/net48/Teacher.exe" layout "$share" "$host"
sed -i "s|^Common=.*|Common=$share/\r|" "$out/Branelio.ini"
export PATH=$root/stubs/bin:$PATH MONO_IOMAP=all ALSA_CONFIG_PATH=$root/stubs/asound.conf
cd "$out"
exec mono BelvoTix.exe
