#!/usr/bin/env bash
# Builds the program and its tests and runs the tests under Mono, in a virtual display.
set -e
cd "$(dirname "$0")"
dotnet build Tests.vbproj -nologo -v q
source ../stubs/hosts.sh
trap 'kill $registration_server 2>/dev/null' EXIT
cd bin/Debug/net48
log=$(mktemp)
set +e
xvfb-run -a mono xunit.console.exe Tests.dll -noshadow -noappdomain -parallel none 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
line=$(grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*" "$log" | tail -1)
read -r total errors failed skipped <<<"$(echo "$line" | tr -cd '0-9 ' | tr -s ' ')"
echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, ${skipped:-0} skipped"
exit $rc
