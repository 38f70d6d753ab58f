#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Xvfb.
# Extra arguments go to the xunit runner (e.g. -class MineVia.Tests.GetTraceTests).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/MineVia.Tests/MineVia.Tests.vbproj -nologo -v q
runner=$(find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472 -name xunit.console.exe)
log=$(mktemp)
status=0
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1600x900x24" \
  mono "$runner" tests/MineVia.Tests/bin/Debug/net48/MineVia.Tests.dll -parallel none -noshadow "$@" | tee "$log" || status=$?
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" |
  while read -r total errors failed skipped; do
    echo "$((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
  done
rm -f "$log"
exit $status
