#!/bin/bash
# Starts the viewer, with a picture if a path is given, and with the stand-ins in stubs/: the
# registry's file types, explorer.exe and the default printer. Under Xvfb when no DISPLAY is set.
set -e
picture=()
[ $# -gt 0 ] && picture=("$(realpath "$1")")
cd "$(dirname "$0")"
./setup.sh >/dev/null
export MONO_REGISTRY_PATH=$PWD/stubs/registry PATH=$PWD/stubs:$PATH
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:99
  pgrep -x Xvfb >/dev/null || { Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 1; }
fi
exec mono 001_ZalneVan/src/bin/Release/net48/ZalneVan.exe "${picture[@]}"
