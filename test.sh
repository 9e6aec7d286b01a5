#!/usr/bin/env bash
# Builds the program, the SQL Server Express stand-in (stubs/) and the tests, then runs all tests
# under Mono and Xvfb. The tests start the stand-in themselves.
set -euo pipefail
cd "$(dirname "$0")"
# The autostart key that every Windows has, in Mono's registry.
mkdir -p /etc/mono/registry/LocalMachine/software/microsoft/windows/currentversion/run
dotnet build tests/EnglischVokabelLernprogramm.Tests.vbproj -nologo -v quiet
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
# The runner goes beside the tests, so that the program's folder (My.Application.Info) holds
# Gong.wav and Hilfe\index.htm as it does when the program runs.
cp "$packages/xunit.runner.console/2.9.3/tools/net48/"* tests/bin/Debug/net48/
home=$(mktemp -d)
trap 'rm -rf "$home"' EXIT
status=0
# BROWSER: the help page that xdg-open gets is not shown during tests.
HOME="$home" BROWSER=true MONO_IOMAP=all NTLM_USER_FILE="$PWD/stubs/ntlm_user" \
  xvfb-run -a -s "-screen 0 1280x800x24" \
  mono tests/bin/Debug/net48/xunit.console.exe \
  tests/bin/Debug/net48/EnglischVokabelLernprogramm.Tests.dll -parallel none -noappdomain "$@" | tee "$home/log" || status=$?
# The runner's summary decides, as a plain closing line: Mono may still fail while it shuts Windows
# Forms down after the last test (a tray icon's finalizer), which is no test result.
summary=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$home/log")
[ -n "$summary" ] || exit $(( status == 0 ? 1 : status ))
set -- $summary
echo "$(( $1 - $2 - $3 - $4 )) passed, $(( $2 + $3 )) failed, $4 skipped"
[ "$1" -gt 0 ] && [ "$2" -eq 0 ] && [ "$3" -eq 0 ]
