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
timeout 1200 xvfb-run -a mono xunit.console.exe Tests.dll -noshadow -noappdomain -parallel none 2>&1 | tee "$log"
line=$(grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*" "$log" | tail -1)
read -r total errors failed skipped <<<"$(echo "$line" | tr -cd '0-9 ' | tr -s ' ')"
echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, ${skipped:-0} skipped"
# Judged by the summary: Mono's Windows Forms may crash in a finalizer as the runner exits.
[ -n "$line" ] && [ "$((errors + failed))" -eq 0 ] && [ "$total" -gt 0 ]
