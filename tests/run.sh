#!/bin/sh
# Builds the program's files with their tests and runs the tests under Xvfb, in French.
# The report tests need the mail stand-in: sh stubs/smtp/demarrer.sh (as root).
set -e
cd "$(dirname "$0")/PayE.Tests"
dotnet build -nologo -v q
cd bin/Debug/net48
LANG=fr_FR.UTF-8 MONO_IOMAP=all xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" PayE.Tests.exe
