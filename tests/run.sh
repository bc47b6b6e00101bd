#!/bin/sh
# Builds the program's files with their tests and runs the tests under Xvfb, in French.
# Xvfb takes a free display itself and writes its number once it accepts clients (-displayfd).
# The report tests need the mail stand-in: sh stubs/smtp/demarrer.sh (as root).
set -e
cd "$(dirname "$0")/PayE.Tests"
dotnet build -nologo -v q
cd bin/Debug/net48
ecran=$(mktemp)
Xvfb -displayfd 3 -screen 0 1280x1024x24 -nolisten tcp 3>"$ecran" 2>"$ecran.log" &
xvfb=$!
trap 'kill $xvfb; rm -f "$ecran" "$ecran.log"' EXIT
while [ ! -s "$ecran" ]; do
    kill -0 $xvfb 2>/dev/null || { cat "$ecran.log"; exit 1; }
    sleep 0.1
done
DISPLAY=:$(cat "$ecran") LANG=fr_FR.UTF-8 MONO_IOMAP=all mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" PayE.Tests.exe
