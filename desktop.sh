#!/usr/bin/env bash
# Runs a command on a desktop, with MONO_IOMAP=all so that the program's backslash paths stand
# under Mono. Where there is no desktop (DISPLAY unset), it makes one for the command: Xvfb with
# a window manager (openbox) and a system tray (trayer), which minimising to the tray needs.
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:$((100 + $$ % 900))
  Xvfb "$DISPLAY" -screen 0 1024x768x24 -nolisten tcp &
  trap 'kill $(jobs -p) 2>/dev/null' EXIT
  for _ in $(seq 100); do xdpyinfo >/dev/null 2>&1 && break; sleep 0.1; done
  openbox 2>/dev/null &
  trayer --edge top --align right --widthtype request --height 24 2>/dev/null &
  sleep 1
fi
"$@"
