#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono and Xvfb
# against the SQL Server stand-in started on a fresh database. Extra arguments go to the xunit
# console runner (for example -class StartTests).
set -euo pipefail
cd "$(dirname "$0")/.."
port=${TEST_PORT:-14331}
dotnet build src/Web/Web.csproj -nologo -v q
dotnet build tests/Tests.vbproj -nologo -v q
out=tests/bin/Debug/net48
sed -i "s/127\.0\.0\.1,[0-9]*/127.0.0.1,$port/" $out/Tests.dll.config
tmp=$(mktemp -d)
python3 stubs/sqlserver/sqlserver.py --port "$port" --db "$tmp/test.db" > "$tmp/server.log" 2>&1 &
server=$!
trap 'kill $server 2>/dev/null; rm -rf "$tmp"' EXIT
for _ in $(seq 100); do grep -qs listening "$tmp/server.log" && break; sleep 0.2; done
grep -qs listening "$tmp/server.log" || { cat "$tmp/server.log"; exit 1; }
runner=$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3" -path '*net48/*' -name xunit.console.exe | head -1)
# Run from the output folder, so that the program finds Report\rptPO.rpt next to the runner.
cp -n "$(dirname "$runner")"/* $out/
export MONO_IOMAP=all
status=0
xvfb-run -a -s "-screen 0 1280x1024x24" mono $out/xunit.console.exe $out/Tests.dll -noshadow "$@" | tee "$tmp/run.log" || status=$?
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$tmp/run.log" | tail -1 |
  while read -r total errors failed skipped; do echo "$((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"; done
exit $status
