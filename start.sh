#!/bin/bash
# Builds DalvaZo and starts it under Mono with its stand-ins (see README.md). Uses the desktop's
# display when DISPLAY is set, else a virtual one (Xvfb, screen :99).
set -e
cd "$(dirname "$0")"
dotnet build src -v q -nologo
gcc -shared -fPIC -o stubs/serialshim/ptyshim.so stubs/serialshim/ptyshim.c -ldl
if [ -z "$DISPLAY" ]; then
  Xvfb :99 -screen 0 1400x1000x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
fi
export MONO_IOMAP=all LANG=en_US.UTF-8 PATH=$PWD/stubs/hostprograms:$PATH
LD_PRELOAD=$PWD/stubs/serialshim/ptyshim.so exec mono src/bin/Debug/net48/DalvaZo.exe
