#!/bin/sh
# Restores and builds everything, then runs all the tests under Mono in a virtual display.
set -e
cd "$(dirname "$0")/.."
dotnet build USBxRS.slnx
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
cd tests/ADJbyUSB.Tests/bin/Debug/net48
xvfb-run -a mono "$runner" ADJbyUSB.Tests.dll ../../../../vsFlexLib.Tests/bin/Debug/net48/vsFlexLib.Tests.dll -noappdomain -parallel none
