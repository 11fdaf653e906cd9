#!/bin/bash
# Builds the program, its stand-ins and the tests, then runs the tests under a virtual display.
set -e
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj
xvfb-run -a env MONO_IOMAP=all LANG=en_US.UTF-8 \
  mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe tests/bin/Debug/net48/Tests.dll -noshadow
