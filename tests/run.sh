#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on the data set's day
# (2017-02-24). Installs Mono, Xvfb and faketime first where they are missing.
set -euo pipefail
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || ! command -v faketime >/dev/null; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb faketime >/dev/null
fi
dotnet build tests/TheHandicapper.Tests.vbproj -v q -nologo
source stubs/env.sh
trap 'if [ -n "${TH_XVFB_PID:-}" ]; then kill "$TH_XVFB_PID"; fi' EXIT
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
out=$(mktemp)
faketime -f '@2017-02-24 12:00:00' mono "$runner" tests/bin/Debug/net48/TheHandicapper.Tests.dll -noshadow -parallel none | tee "$out" || true
read -r total errors failed skipped < <(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$out" | tail -1) || true
total=${total:-0} errors=${errors:-1} failed=${failed:-0} skipped=${skipped:-0}
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[[ "$total" -gt 0 && "$failed" -eq 0 && "$errors" -eq 0 ]]
