#!/usr/bin/env bash
# Starts the program on this host: builds it if it is not built, starts the stand-ins for the
# Windows hosts (hosts.sh), starts Xvfb where no display is set, and runs the program with Mono,
# passing the arguments on.
set -e
top=$(cd "$(dirname "$0")/.." && pwd)
exe="$top/src/bin/Debug/net48/Office 2007 Settings Backup Wizard Pro.exe"
[ -f "$exe" ] || dotnet build "$top/src/O2007SBUWPro.vbproj" -nologo -v q >&2
source "$top/stubs/hosts.sh"
if [ -z "${DISPLAY:-}" ]; then
    Xvfb :87 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:87
    sleep 1
fi
set +e
mono "$exe" "$@"
rc=$?
kill $registration_server 2>/dev/null
exit $rc
