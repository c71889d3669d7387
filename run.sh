#!/usr/bin/env bash
# Builds the program, the stand-ins in stubs/ and the tests; then "./run.sh test" runs the tests and
# "./run.sh start" starts the program on the user's display, with the server stand-in in the background.
set -e
cd "$(dirname "$0")"
dotnet build tests -nologo -v q
export MONO_BROWSER_ENGINE=webkit MONO_PATH="$PWD/stubs/WebKit/bin/Debug/net48" PATH="$PWD/stubs/bin:$PATH"
if [ "$1" = test ]; then
    exec mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" tests/bin/Debug/net48/Tests.dll
fi
(echo > /dev/tcp/localhost/80) 2>/dev/null || { mono stubs/Server/bin/Debug/net48/Server.exe stubs/Server/www & sleep 1; }
exec mono src/bin/Debug/net48/SteamIDFinder.exe
