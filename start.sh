#!/usr/bin/env bash
# Starts the program with the controller stand-in: a pseudo-terminal pair stands in for the USB
# serial line, the program's end is the port /dev/ttyUSB9 (choose it under USB Port), and the
# stand-in (stubs/Controller) sits on the other end, its log in /tmp/uslc1-controller.log. Mono's
# SerialPort needs a config map to open a pseudo-terminal; real hardware needs none of this.
set -e
cd "$(dirname "$0")"
dotnet build -nologo -v q src/uSLC1GUI.vbproj
dotnet build -nologo -v q stubs/Controller/Controller.vbproj
config=$(stubs/mono-config.sh)
socat pty,raw,echo=0,link=/dev/ttyUSB9 pty,raw,echo=0,link=/tmp/uslc1-device &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
while [ ! -e /tmp/uslc1-device ]; do sleep 0.1; done
mono stubs/Controller/bin/Debug/net48/Controller.exe /tmp/uslc1-device > /tmp/uslc1-controller.log 2>&1 &
MONO_CONFIG=$config mono src/bin/Debug/net48/uSLC1GUI.exe
