#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/MineVia.Tests/MineVia.Tests.vbproj -nologo -v q
runner=$(find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472 -name xunit.console.exe)
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1600x900x24" \
  mono "$runner" tests/MineVia.Tests/bin/Debug/net48/MineVia.Tests.dll -parallel none -noshadow "$@"
