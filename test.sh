#!/usr/bin/env bash
# Builds the library, its stand-ins and its tests, and runs the tests under Mono and Xvfb.
set -eu
cd "$(dirname "$0")"
dotnet build tests/Tests.vbproj -nologo -v q
export MONO_IOMAP=all
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
xvfb-run -a mono "$runner" tests/bin/Debug/net48/LorroZo.QuadaTia.Tests.dll -nocolor -noshadow
