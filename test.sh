#!/usr/bin/env bash
# Builds the solution, then runs every test with xunit's console runner under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build ActiveVoice.sln
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
results=$(mktemp)
status=0
timeout 1800 xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/ActiveVoice.Tests/bin/Debug/net48/ActiveVoice.Tests.dll \
  tests/WindowsApplication3.Tests/bin/Debug/net48/WindowsApplication3.Tests.dll \
  -noappdomain -parallel none -xml "$results" || status=$?
count() { grep -o "<assembly [^>]* $1=\"[0-9]*\"" "$results" | grep -o "$1=\"[0-9]*\"" | grep -o "[0-9]*" | awk '{ s += $1 } END { print s + 0 }'; }
echo "tests: $(count passed) passed, $(count failed) failed"
rm -f "$results"
exit $status
