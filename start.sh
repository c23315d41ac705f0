#!/usr/bin/env bash
# Builds and starts the program under Mono with its stand-ins (stubs/): the stand-in host answers the
# data host, the lineups, weather and umpire pages and the bookmaker's API; both run on the data set's
# day, 2017-02-24, so the jobs that key on today find the sample games. Installs Mono, Xvfb and
# faketime first where they are missing. Files the program writes land in src/bin/Debug/net48/files/.
set -euo pipefail
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || ! command -v faketime >/dev/null; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb faketime >/dev/null
fi
dotnet build src/TheHandicapper.vbproj -v q -nologo
dotnet build stubs/host/StandInHost.vbproj -v q -nologo
source stubs/env.sh
day="@${TH_DAY:-2017-02-24 12:00:00}"
port="${TH_PORT:-18080}"
export http_proxy="http://127.0.0.1:$port" TH_API_PROXY="http://127.0.0.1:$port"
faketime -f "$day" mono stubs/host/bin/Debug/net48/StandInHost.exe "$port" stubs/dataset &
host=$!
trap 'kill $host; if [ -n "${TH_XVFB_PID:-}" ]; then kill "$TH_XVFB_PID"; fi' EXIT
echo "Program on DISPLAY=$DISPLAY, stand-in host on port $port"
faketime -f "$day" mono src/bin/Debug/net48/TheHandicapper.exe
