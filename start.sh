#!/usr/bin/env bash
# Starts the program built by build.sh under Mono, on $DISPLAY or on Xvfb where there is none.
# Where the current user's registry lacks the keys that a Windows user already has, it first
# imports them from stubs/windows-user.reg through the regedit stand-in.
set -euo pipefail
cd "$(dirname "$0")"
source stubs/env.sh
keys="$HOME/.mono/registry/CurrentUser"
if [ ! -d "$keys/software/microsoft/windows/currentversion/explorer/clsid/{645ff040-5081-101b-9f08-00aa002f954e}/defaulticon" ] ||
   [ ! -d "$keys/appevents/schemes/apps/explorer/emptyrecyclebin/.current" ]; then
  regedit /s stubs/windows-user.reg
fi
if [ -n "${DISPLAY:-}" ]; then
  exec mono src/bin/Debug/net48/desktoptoilet6.exe
else
  exec xvfb-run -a -s "-screen 0 1024x768x24" mono src/bin/Debug/net48/desktoptoilet6.exe
fi
