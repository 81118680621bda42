#!/bin/bash
# Builds the program and its tests, then runs the tests under Xvfb with a fresh HOME (the program
# writes under My Documents and keeps its settings in HOME) and the serial shim preloaded.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/DalvaZo.Tests
gcc -shared -fPIC -o stubs/serialshim/ptyshim.so stubs/serialshim/ptyshim.c -ldl
gcc -shared -fPIC -o stubs/urlshim/urlshim.so stubs/urlshim/urlshim.c -ldl
export TEST_HOME=$(mktemp -d) REAL_HOME=$HOME
HOME=$TEST_HOME DOTNET_CLI_HOME=$REAL_HOME NUGET_PACKAGES=${NUGET_PACKAGES:-$REAL_HOME/.nuget/packages} \
  MONO_IOMAP=all LANG=en_US.UTF-8 PATH=$PWD/stubs/hostprograms:$PATH LD_PRELOAD="$PWD/stubs/serialshim/ptyshim.so $PWD/stubs/urlshim/urlshim.so" \
  xvfb-run -a dotnet test tests/DalvaZo.Tests --no-build "$@"
