#!/usr/bin/env bash
# Builds everything and runs every test: starts an Xvfb display (when none is set) and the portal
# stand-in (stubs/portal), then runs dotnet test with http_proxy pointing at the stand-in.
set -eu
cd "$(dirname "$0")"
port="${PORTAL_PORT:-8765}"
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1
dotnet build OnlineMedia.slnx
if [ -z "${DISPLAY:-}" ]; then
  # -noreset: the display stays open when the last program leaves it (the first test host ends
  # before the second connects), so a new connection never meets the server in its reset.
  Xvfb :97 -screen 0 1280x1024x24 -noreset >/dev/null 2>&1 &
  xvfb=$!
  export DISPLAY=:97
fi
python3 stubs/portal/portal.py "$port" src/OnlineMedia/Lists &
portal=$!
trap 'kill $portal ${xvfb:-} 2>/dev/null' EXIT
sleep 1
http_proxy="http://127.0.0.1:$port" dotnet test OnlineMedia.slnx --no-build
