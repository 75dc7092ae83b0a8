#!/usr/bin/env bash
# Builds Basilica and its tests, then runs the tests under Mono on a virtual display.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/Basilica.Tests -c Release
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
xvfb-run -a env MONO_IOMAP=all mono "$packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe" \
  tests/Basilica.Tests/bin/Release/net48/Basilica.Tests.dll --noresult "$@"
