#!/usr/bin/env bash
# Starts the program here: builds it, gives it an X display (Xvfb on :99) unless DISPLAY is set,
# lets Mono take the program's backslash paths, and passes on TESTER_DIR, the stand-in tester's
# folder (unset: no tester is plugged in).
set -eu
cd "$(dirname "$0")"
dotnet build src -nologo -v q
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  sleep 1
fi
export MONO_IOMAP=all
exec mono src/bin/Debug/net48/WeldaRio.exe
