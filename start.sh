#!/usr/bin/env bash
# Starts OnlineMedia for a user: builds it if needed, starts the portal stand-in (stubs/portal)
# on this machine, and runs the program with http_proxy pointing at the stand-in.
set -eu
cd "$(dirname "$0")"
port="${PORTAL_PORT:-8765}"
app=src/OnlineMedia/bin/Debug/net48
dotnet build -nologo -v q src/OnlineMedia/OnlineMedia.vbproj
python3 stubs/portal/portal.py "$port" src/OnlineMedia/Lists &
portal=$!
trap 'kill $portal' EXIT
sleep 1
cd "$app"
MONO_IOMAP=all http_proxy="http://127.0.0.1:$port" mono OnlineMedia.exe
