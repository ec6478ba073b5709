#!/usr/bin/env bash
# Builds and starts the program with its stand-ins: the vendor's web server (stubs/Webserver,
# reached through http_proxy), the CUPS-PDF printer (stubs/printer.sh) and xchm as help viewer.
set -e
cd "$(dirname "$0")"
dotnet build -nologo -v q src/ObreLor.vbproj
dotnet build -nologo -v q stubs/Webserver/Webserver.vbproj
bash stubs/printer.sh
mono stubs/Webserver/bin/Debug/net48/Webserver.exe 8089 stubs/Webserver/www > /tmp/ObreLor-webserver.log 2>&1 &
trap "kill $!" EXIT
cd src/bin/Debug/net48
http_proxy=http://127.0.0.1:8089 MONO_IOMAP=all MONO_HELP_VIEWER=xchm mono ObreLor.exe
