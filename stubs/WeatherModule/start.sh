#!/bin/sh
# start.sh - starts the stand-ins for DalvaZo's two hardware devices, in the background:
# the weather module and the external temperature probe (WeatherModule.exe here). Each gets a
# serial side, joined by socat to a pseudo-terminal linked as /dev/ttyUSB7 (module) and
# /dev/ttyUSB8 (probe), and a LAN side, an HTTP listener on 127.0.0.1 at its readings file's
# lanport. It also compiles the serial shim (../serialshim/ptyshim.c to ptyshim.so beside it),
# which mono needs to open those pseudo-terminals: run DalvaZo with that LD_PRELOAD.
#   start.sh        (re)start everything, building WeatherModule.exe first if needed
#   start.sh stop   end what the last start started
# Environment: MODULE_READINGS, PROBE_READINGS (default module.txt, probe.txt here),
# STUB_RUN (logs and pids; default /tmp/dalvazo-stubs). Paths must not contain spaces, commas
# or colons (socat EXEC).
set -e
here=$(cd "$(dirname "$0")" && pwd)
run=${STUB_RUN:-/tmp/dalvazo-stubs}
module_readings=$(realpath "${MODULE_READINGS:-$here/module.txt}")
probe_readings=$(realpath "${PROBE_READINGS:-$here/probe.txt}")
module_tty=/dev/ttyUSB7
probe_tty=/dev/ttyUSB8
exe=$here/bin/Release/net48/WeatherModule.exe
mkdir -p "$run"

# End the processes the previous start recorded (by id), and wait until they are gone.
if [ -f "$run/pids" ]; then
  pids=$(cat "$run/pids"); rm -f "$run/pids"
  for pid in $pids; do kill "$pid" 2>/dev/null || true; done
  for pid in $pids; do
    n=0; while kill -0 "$pid" 2>/dev/null && [ $n -lt 50 ]; do sleep 0.1; n=$((n+1)); done
  done
fi
[ "$1" = stop ] && exit 0

if [ ! -f "$exe" ] || [ -n "$(find "$here" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer "$exe")" ]; then
  dotnet build "$here/WeatherModule.vbproj" -c Release -nologo -v q >"$run/build.log" 2>&1 || { cat "$run/build.log"; exit 1; }
fi
shim=$(cd "$here/../serialshim" && pwd)/ptyshim.so
gcc -shared -fPIC -o "$shim" "${shim%.so}.c" -ldl

# $1 device, $2 pseudo-terminal link, $3 readings file
start_device() {
  socat -d pty,link="$2",raw,echo=0 EXEC:"mono $exe $1 serial $3" </dev/null >"$run/$1-serial.log" 2>&1 &
  echo $! >>"$run/pids"
  mono "$exe" "$1" http "$3" </dev/null >"$run/$1-http.log" 2>&1 &
  echo $! >>"$run/pids"
}
start_device module "$module_tty" "$module_readings"
start_device probe "$probe_tty" "$probe_readings"

# Ready when both links exist and all four sides report; a listener that cannot start ends.
n=0
until [ -e "$module_tty" ] && [ -e "$probe_tty" ] &&
      grep -q listening "$run/module-http.log" && grep -q listening "$run/probe-http.log" &&
      grep -q ready "$run/module-serial.log" && grep -q ready "$run/probe-serial.log"; do
  n=$((n+1))
  if [ $n -gt 150 ] || grep -q "cannot listen\|usage\|no usable" "$run/module-http.log" "$run/probe-http.log"; then
    echo "stand-ins did not start; logs in $run:" >&2
    tail -n 5 "$run"/*.log >&2
    exit 1
  fi
  sleep 0.1
done
echo "weather module: $module_tty, $(cat "$run/module-http.log" | head -n 1)"
echo "temperature probe: $probe_tty, $(cat "$run/probe-http.log" | head -n 1)"
echo "run DalvaZo with LD_PRELOAD=$shim"
