#!/usr/bin/env bash
# Builds the program, the PBX stand-in and the tests, and runs the tests under Mono in Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build stubs/pbx/pbx.vbproj
dotnet build tests/cyraRio.Tests/cyraRio.Tests.vbproj
MONO_IOMAP=all xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" \
  tests/cyraRio.Tests/bin/Debug/net48/cyraRio.Tests.dll -noappdomain
