#!/bin/bash
# Builds DalvaZo and starts it under Mono with its stand-ins (see README.md). Uses the desktop's
# display when DISPLAY is set, else a virtual one (Xvfb, screen :99).
set -e
cd "$(dirname "$0")"
dotnet build src -v q -nologo
sh stubs/WeatherModule/start.sh
gcc -shared -fPIC -o stubs/urlshim/urlshim.so stubs/urlshim/urlshim.c -ldl
if [ -z "$DISPLAY" ]; then
  Xvfb :99 -screen 0 1400x1000x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
fi
# FTP host for Ftp Settings (Form5): Debian's pyftpdlib on 127.0.0.1 port 21, user dalvazo, password
# dalvazo, serving a folder made for this run; it stops when the program ends.
FTPDIR=$(mktemp -d /tmp/dalvazo-ftp.XXXXXX)
/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -u dalvazo -P dalvazo -d "$FTPDIR" -w >"$FTPDIR.log" 2>&1 &
FTPPID=$!; (while kill -0 $$ 2>/dev/null; do sleep 2; done; kill $FTPPID) &
echo "FTP host 127.0.0.1 (user dalvazo, password dalvazo) serves $FTPDIR"
export MONO_IOMAP=all LANG=en_US.UTF-8 PATH=$PWD/stubs/hostprograms:$PATH
LD_PRELOAD="$PWD/stubs/serialshim/ptyshim.so $PWD/stubs/urlshim/urlshim.so" exec mono src/bin/Debug/net48/DalvaZo.exe
