#!/usr/bin/env bash
# Builds and starts SigrecMobile with what it needs from stubs/: the stand-in access-control service
# on 127.0.0.1:8085 (src/app.config points the program at it), MONO_IOMAP=all for the device paths
# (\Temp becomes /Temp), the font stand-in, and, where there is no display, a 240x320 Xvfb screen
# with matchbox, which shows each window full screen as the device does.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/stubs/AcsControlServices" -v q -nologo
dotnet build "$root/src" -v q -nologo
mkdir -p /Temp
mono "$root/stubs/AcsControlServices/bin/Debug/net48/AcsControlServices.exe" 8085 &
trap 'kill $(jobs -p) 2>/dev/null' EXIT
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:42
  Xvfb "$DISPLAY" -screen 0 240x320x24 &
  sleep 1
  matchbox-window-manager -use_titlebar no &
fi
cd "$root/src/bin/Debug/net48"
MONO_IOMAP=all FONTCONFIG_FILE="$root/stubs/WindowsCE/fonts.conf" mono SigrecMobile.exe
