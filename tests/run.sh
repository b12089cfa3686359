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
rm -f results-*.xml
# Each test class runs in a Mono process of its own (given arguments: one run with them). Mono at
# times crashes while it tears forms down, after the runner has written its results or before: the
# results files, not the exit codes, tell how the run went, and a class whose process died without
# results is run once more.
# Each process has a home and a temp folder of its own: Mono's file dialog opens on the folder it last
# used (kept in ~/.mono/mwf_config), and it can hang while it makes thumbnails of pictures there (scans).
run() {
  for TRY in 1 2; do
    H=$(mktemp -d); mkdir -p "$H/.mono" "$H/tmp"
    echo "<MWFConfig><FileDialog><value name=\"LastFolder\" type=\"string\">$H</value></FileDialog></MWFConfig>" > "$H/.mono/mwf_config"
    [ -s "results-$1.xml" ] || HOME=$H TMPDIR=$H/tmp MONO_IOMAP=all xvfb-run -a mono xunit.console.exe AltaVia.Tests.dll -noappdomain -parallel none -xml "results-$1.xml" "${@:2}" > "log-$1.txt" 2>&1 || true
  done
  grep -v "^\s*at \|^\s*$" "log-$1.txt" | grep -v "^xUnit.net\|Discover\|Starting:\|Finished:" || true
}
if [ $# -gt 0 ]; then
  run args "$@"
else
  for C in $(grep -ho "^Public Class [A-Za-z_]*Tests\b" "$ROOT"/tests/AltaVia.Tests/*.vb | awk '{print $3}'); do
    run "$C" -class "AltaVia.Tests.$C"
  done
fi
python3 - <<'PY'
import glob, xml.etree.ElementTree as E
t = p = f = 0
for x in glob.glob("results-*.xml"):
    a = E.parse(x).getroot().find("assembly")
    t += int(a.get("total") or 0); p += int(a.get("passed") or 0)
    f += int(a.get("failed") or 0) + int(a.get("errors") or 0)
print(f"{p} passed, {f} failed")
raise SystemExit(0 if t > 0 and f == 0 and p == t else 1)
PY
