#!/usr/bin/env bash
# Builds the program and the tests, then runs the tests under Mono. Needs a display (DISPLAY)
# and the CUPS-PDF printer (stubs/printer.sh); the tests start the web server stand-in themselves.
set -e
cd "$(dirname "$0")/.."
dotnet build -nologo -v q src/ObreLor.vbproj
dotnet build -nologo -v q tests/ObreLor.Tests.vbproj
MONO_IOMAP=all mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/nunit.consolerunner/3.16.3/tools/nunit3-console.exe" tests/bin/Debug/net48/ObreLor.Tests.exe --noresult
