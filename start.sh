#!/usr/bin/env bash
# Starts Xpire as its users run it, with the stand-ins from stubs/: the SQL Server stand-in on
# 127.0.0.1:1433 (schema src/Xpire.sql, data in $XPIRE_DATA, default ~/.xpire), CUPS with the PDF
# printer, explorer.exe on PATH and MONO_IOMAP=all. XPIRE_SCAN_FILE names the image the scanner
# stand-in "scans".
set -e
cd "$(dirname "$0")"
./install.sh
dotnet build -c Release -v q -nologo stubs/SqlServer/SqlServer.vbproj
dotnet build -c Release -v q -nologo stubs/Explorer/Explorer.vbproj
dotnet build -c Release -v q -nologo src/Xpire.vbproj
dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --port 1433 --data "${XPIRE_DATA:-$HOME/.xpire}" --schema src/Xpire.sql > /tmp/xpire-sqlserver.log 2>&1 &
server=$!
trap 'kill $server' EXIT
until grep -q listening /tmp/xpire-sqlserver.log; do kill -0 $server; sleep 0.2; done
PATH="$PWD/stubs/Explorer/bin/Release/net48/path:$PATH" MONO_IOMAP=all mono src/bin/Release/net48/Xpire.exe
