#!/usr/bin/env bash
# Starts the program on Linux with the stand-ins under stubs/ (see README): the stand-in
# controller on /dev/ttyUSB0 unless that port exists, the pty modem lines (libptyline.so), the
# multimedia timer (libwinmm.so) and the DataReceived watcher (SerialEvents.exe). Without a
# display it runs under Xvfb. Build first with the README's build command.
cd "$(dirname "$0")"
port=/dev/ttyUSB0
controller=
trap '[ -n "$controller" ] && kill $controller' EXIT
if [ ! -e "$port" ]; then
  stubs/controller "$port" &
  controller=$!
  while kill -0 $controller 2>/dev/null && [ ! -e "$port" ]; do sleep 0.1; done
fi
xvfb=
[ -z "${DISPLAY:-}" ] && xvfb="xvfb-run -a"
$xvfb env LD_PRELOAD="$PWD/stubs/libptyline.so" LD_LIBRARY_PATH="$PWD/stubs" \
  mono stubs/SerialEvents/bin/Debug/net48/SerialEvents.exe src/bin/Debug/net48/WindowsApplication1.exe "$@"
