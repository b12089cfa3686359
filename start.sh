#!/bin/bash
# Starts the program the way a user does: the SQL Server stand-in (its databases kept in
# ~/.altavia, made from db/ on the first start), then AltaVia.exe under Mono.
set -e
cd "$(dirname "$0")"
ROOT=$PWD
DATA=${DATA:-$HOME/.altavia}
mkdir -p "$DATA"
dotnet build -c Release src/AltaVia.vbproj -o build/app
dotnet build -c Release stubs/SqlServer/SqlServer.vbproj
dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --data "$DATA" --port 1433 \
  --db AltaVia="$ROOT/db/AltaVia.sql" --db Atachment="$ROOT/db/Atachment.sql" > "$DATA/server.log" 2>&1 &
SERVER=$!
trap 'kill $SERVER 2>/dev/null || true' EXIT
for i in $(seq 1 100); do grep -q "listening" "$DATA/server.log" && break; sleep 0.2; done
cd build/app
MONO_IOMAP=all mono AltaVia.exe "$@"
