# Sourced by the start and test commands: builds the stand-ins for the Windows hosts, starts the
# registration server stand-in on a port of 127.0.0.1 (REGISTRATION_PORT) and points the program
# at them: regedit on PATH, the registration server as http_proxy, backslash paths on (MONO_IOMAP).
stubs=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
for p in regedit RegistrationServer; do
    dotnet build "$stubs/$p/$p.vbproj" -nologo -v q >&2
done
export REGISTRATION_PORT=${REGISTRATION_PORT:-18466}
mono "$stubs/RegistrationServer/bin/Debug/net48/RegistrationServer.exe" "$REGISTRATION_PORT" 2>/dev/null &
registration_server=$!
export http_proxy=http://127.0.0.1:$REGISTRATION_PORT
export PATH="$stubs/path:$PATH"
export MONO_IOMAP=all
