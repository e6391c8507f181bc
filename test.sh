#!/usr/bin/env bash
# Builds the library, its stand-ins, the example and the tests, then runs every test under Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build -v q -nologo example/Example.vbproj
dotnet build -v q -nologo tests/Tests.vbproj
export MONO_IOMAP=all
# The dialog builds its separators with Chr of GBK codes, as on the Chinese Windows it is made for.
export LANG=zh_CN.GBK
out=$(mktemp)
status=0
timeout 1200 xvfb-run -a mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/Tests.dll "$@" | tee "$out" || status=$?
# The plain closing line: passed and failed counts from xunit's summary.
sed -nE 's/.*Total: ([0-9]+), Errors: ([0-9]+), Failed: ([0-9]+), Skipped: ([0-9]+).*/\1 \2 \3 \4/p' "$out" |
  awk '{print "xunit: " $1-$2-$3-$4 " passed, " $2+$3 " failed, " $4 " skipped"}'
rm -f "$out"
exit $status
