#!/bin/bash
# Starts Computer Specs with its stand-ins (see README.md): the update server, the WMI data,
# the PDF printer, and Xvfb where no display is set.
cd "$(dirname "$0")"
grep -q ' updates\.example' /etc/hosts || echo '127.0.0.1 updates.example' >> /etc/hosts
if [ -z "$DISPLAY" ]; then
    Xvfb :99 -screen 0 1024x768x24 & export DISPLAY=:99
    sleep 1
fi
bash stubs/printer.sh
(cd stubs/updates && exec python3 -m http.server 80 --bind 127.0.0.1) &
trap 'kill $!' EXIT
WMI_DATA="$PWD/stubs/wmi.txt" MONO_IOMAP=all mono src/bin/Debug/net48/ComputerSpecs2.exe
