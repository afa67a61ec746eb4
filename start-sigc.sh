#!/usr/bin/env bash
# Builds and starts SIGC under Mono, with the stand-ins of stubs/ running. Without a DISPLAY it
# runs inside Xvfb with a window manager (the main menu opens its login on activation).
set -e
cd "$(dirname "$0")"
bash stubs/start.sh
dotnet build src/SIGC.vbproj -nologo -v q
export MONO_IOMAP=all LANG=es_MX.UTF-8
mkdir -p "$HOME/Desktop"
if [ -n "$DISPLAY" ]; then
  exec mono src/bin/Debug/net48/SIGC.exe
fi
exec xvfb-run -a -s "-screen 0 1920x1080x24" sh -c 'openbox >/dev/null 2>&1 & exec mono src/bin/Debug/net48/SIGC.exe'
