#!/bin/bash
# Builds the program and its tests, then runs the tests under Mono and Xvfb against a
# registry store of their own. Fails when a test fails.
set -eo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$root/tests/Projekt1.Tests.vbproj" -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
store=$(mktemp -d)
trap 'rm -rf "$store"' EXIT
status=0
MONO_REGISTRY_PATH=$store HOME=$store MONO_IOMAP=all xvfb-run -a mono \
    "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    "$root/tests/bin/Debug/net48/Projekt1.Tests.dll" -parallel none | tee "$store/out" || status=1
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$store/out" |
    while read -r total errors failed skipped; do
        echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
    done
exit $status
