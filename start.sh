#!/usr/bin/env bash
# Starts the program with what it needs from stubs/: the SQL Server Express stand-in and the login
# file for Integrated Security. Makes Vokabelliste.mdf in the program folder from src/Vokabelliste.sql
# when it does not exist yet. Without a display the program runs under xvfb-run.
set -euo pipefail
cd "$(dirname "$0")"
# The autostart key that every Windows has, in Mono's registry.
mkdir -p /etc/mono/registry/LocalMachine/software/microsoft/windows/currentversion/run
dotnet build src/EnglischVokabelLernprogramm.vbproj -nologo -v quiet
dotnet build stubs/SqlExpress.vbproj -nologo -v quiet
programm=src/bin/Debug/net48
server=stubs/bin/Debug/net48/SqlExpress.exe
[ -f "$programm/Vokabelliste.mdf" ] || mono "$server" --create "$programm/Vokabelliste.mdf" src/Vokabelliste.sql
log=$(mktemp)
mono "$server" > "$log" 2>&1 &
pid=$!
trap 'kill $pid; rm -f "$log"' EXIT
until grep -q bereit "$log"; do kill -0 $pid; sleep 0.2; done
export MONO_IOMAP=all NTLM_USER_FILE="$PWD/stubs/ntlm_user"
if [ -n "${DISPLAY:-}" ]; then
  mono "$programm/Englisch Vokabel Lernprogramm.exe"
else
  xvfb-run -a -s "-screen 0 1280x800x24" mono "$programm/Englisch Vokabel Lernprogramm.exe"
fi
