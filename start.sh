#!/usr/bin/env bash
# Starts the SQL Server stand-in on data/bellatix.db (made from src/Database on first start),
# then the program. The stand-in stops when the program ends.
set -euo pipefail
cd "$(dirname "$0")"
[ -f src/bin/Debug/net48/App.exe ] || dotnet build src/App.vbproj -nologo -v q
mkdir -p data
python3 stubs/sqlserver/sqlserver.py --port 14330 --db data/bellatix.db > data/server.log 2>&1 &
server=$!
trap 'kill $server 2>/dev/null' EXIT
for _ in $(seq 100); do grep -qs listening data/server.log && break; sleep 0.2; done
cd src/bin/Debug/net48
MONO_IOMAP=all mono App.exe
