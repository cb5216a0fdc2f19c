#!/bin/bash
# Builds the program and its tests, then runs the tests under Mono and Xvfb against a
# registry store of their own. Fails when a test fails.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/tests/Projekt1.Tests.vbproj" -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
store=$(mktemp -d)
trap 'rm -rf "$store"' EXIT
MONO_REGISTRY_PATH=$store HOME=$store MONO_IOMAP=all xvfb-run -a mono \
    "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    "$root/tests/bin/Debug/net48/Projekt1.Tests.dll" -parallel none
