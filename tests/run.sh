#!/bin/bash
# Builds the program, its stand-ins and the tests, starts what the tests need, runs them, stops it.
# PORT (default 1433) and OUT (default build/tests) let two runs share a machine.
set -e
cd "$(dirname "$0")/.."
ROOT=$PWD
PORT=${PORT:-1433}
OUT=${OUT:-$ROOT/build/tests}
dotnet build -c Release tests/AltaVia.Tests/AltaVia.Tests.vbproj -o "$OUT"
sed -i "s/^Port=.*/Port=$PORT/" "$OUT/Setting/Setting.ini"
dotnet build -c Release stubs/SqlServer/SqlServer.vbproj
DATA=$(mktemp -d)
dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --data "$DATA" --port "$PORT" \
  --db AltaVia="$ROOT/db/AltaVia.sql" --db Atachment="$ROOT/db/Atachment.sql" > "$DATA/server.log" 2>&1 &
SERVER=$!
trap 'kill $SERVER 2>/dev/null || true' EXIT
for i in $(seq 1 100); do grep -q "listening" "$DATA/server.log" && break; sleep 0.2; done
# The runner sits beside the program, so the program's folder (Setting, Error) is $OUT.
cp -r ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/. "$OUT/"
cd "$OUT"
rm -f results.xml
# Mono at times crashes while it tears the forms down after the runner has written its results, so
# the results file, not the exit code, tells how the run went.
MONO_IOMAP=all xvfb-run -a mono xunit.console.exe AltaVia.Tests.dll -noappdomain -parallel none -xml results.xml "$@" || true
python3 - <<'PY'
import sys, xml.etree.ElementTree as E
a = E.parse("results.xml").getroot().find("assembly")
t, f, e = (int(a.get(k) or 0) for k in ("total", "failed", "errors"))
print(f"{int(a.get('passed') or 0)} passed, {f + e} failed")
sys.exit(0 if t > 0 and f + e == 0 else 1)
PY
