#!/bin/sh
# Builds TelroRex and runs it, or its tests, among the stand-ins of stubs/: the hosts-file line,
# the stand-in status server, and the site's scripts and the database editor laid beside the exe.
# Without a display it starts Xvfb with the openbox window manager (minimizing needs one).
#   sh stubs/run.sh test    builds and runs the tests
#   sh stubs/run.sh start   builds and starts the program
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
case "$1" in
  test) project=tests ;;
  start) project=src ;;
  *) echo "usage: sh stubs/run.sh test|start" >&2; exit 2 ;;
esac
grep -q 'hotel-status.example' /etc/hosts || echo '127.0.0.1 hotel-status.example HOTEL-SERVER' >> /etc/hosts
dotnet build "$root/$project" -v q -nologo
out="$root/$project/bin/Debug/net48"
cp -r "$root/stubs/bat" "$root/stubs/database.exe" "$out/"
export TELROREX_STUBS="$root/stubs/state" MONO_IOMAP=all
mkdir -p "$TELROREX_STUBS"
printf Online > "$TELROREX_STUBS/state"
python3 "$root/stubs/hotel_status.py" &
pids=$!
trap 'kill $pids' EXIT
if [ -z "$DISPLAY" ]; then
  n=90; while [ -e /tmp/.X$n-lock ]; do n=$((n + 1)); done
  export DISPLAY=:$n
  Xvfb $DISPLAY -screen 0 1024x768x24 -nolisten tcp & pids="$pids $!"
  sleep 1
  openbox >/dev/null 2>&1 & pids="$pids $!"
fi
if [ "$1" = test ]; then
  dotnet test "$root/tests" --no-build
else
  mono "$out/TelroRex.exe"
fi
