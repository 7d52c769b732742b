#!/usr/bin/env bash
# Starts the program here: builds it, gives it an X display (Xvfb on :99) unless DISPLAY is set,
# lets Mono take the program's backslash paths, and passes on TESTER_DIR, the stand-in tester's
# folder (unset: no tester is plugged in). Files the program writes (TrimLog.txt, reports) go to
# the current directory.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/src" -nologo -v q
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:99
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  sleep 1
fi
export MONO_IOMAP=all
# Links open in the explorer stand-in, which logs them to $EXPLORER_LOG.
export PATH="$here/stubs/explorer:$PATH"
# Fail reports go to the SMTP stand-in on this machine, which saves them under $MAIL_DIR.
sed -i 's#<value>smtp.163.com</value>#<value>localhost</value>#' "$here/src/bin/Debug/net48/WeldaRio.exe.config"
pgrep -f SmtpServer.exe >/dev/null || bash "$here/stubs/SmtpServer/start"
exec mono "$here/src/bin/Debug/net48/WeldaRio.exe"
