#!/usr/bin/env bash
# Builds the program and its tests, runs the tests under Mono in a virtual display, and prints
# "N passed, N failed" from the runner's counts. Fails when a test fails or none ran.
set -eu
cd "$(dirname "$0")"
dotnet build tests -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
out=tests/bin/Debug/net48
rm -f "$out/results.xml"
xvfb-run -a mono "$runner" "$out/EllaVia.Tests.dll" -noshadow -parallel none -xml "$out/results.xml" || true
count() { grep -o "<assembly [^>]*" "$out/results.xml" 2>/dev/null | grep -o " $1=\"[0-9]*\"" | grep -o "[0-9]*" || echo 0; }
passed=$(count passed); failed=$(count failed); total=$(count total)
echo "$passed passed, $failed failed"
[ "$failed" = 0 ] && [ "$total" != 0 ] && [ "$passed" = "$total" ]
