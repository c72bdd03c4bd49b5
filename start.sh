#!/usr/bin/env bash
# Builds AlviTia and starts it from its working folder (the build output), on the X display in
# DISPLAY or on an Xvfb display of its own.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build 001_AlviTia/src/AlviTia.vbproj -nologo -v q
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
fi
cd 001_AlviTia/src/bin/Debug/net48
MONO_IOMAP=all exec mono AlviTia.exe
