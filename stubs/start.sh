#!/bin/bash
# Builds, lays out the stand-in installation in install/ and starts the launcher in it with mono,
# under the given DISPLAY or else Xvfb. The Steam stand-in is started first, as a user's Steam
# would be running, unless NO_STEAM=1. Arguments are handed to the launcher. fonts.conf stands in
# for the Windows font Consolas.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
inst="$root/install"
"$root/stubs/layout.sh" "$inst"
cd "$inst"
export HOME="$inst/home" MONO_REGISTRY_PATH="$inst/registry" MONO_IOMAP=all PATH="$inst/hostbin:$PATH" \
  FONTCONFIG_FILE="$root/stubs/fonts.conf"
[ "${NO_STEAM:-0}" = 1 ] || (mono "$inst/steam/steam.exe" &)
if [ -n "$DISPLAY" ]; then exec mono Arma3Tools.exe "$@"; else exec xvfb-run -a -s "-screen 0 1024x768x24" mono Arma3Tools.exe "$@"; fi
