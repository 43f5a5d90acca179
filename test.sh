#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, and runs all tests under Mono on Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests
export Temp="${Temp:-/tmp}" MONO_IOMAP=all PATH="$PWD/stubs/Notepad:$PATH"
xvfb-run -a mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/garriRen.Tests.dll
