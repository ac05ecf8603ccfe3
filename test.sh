#!/usr/bin/env bash
# Builds every part and runs every test under Xvfb; the last line reads "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")"
dotnet build TestApp.slnx -nologo -v quiet
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
status=0
MONO_IOMAP=all xvfb-run -a mono "$runner" tests/bin/Debug/net48/Tests.dll -noshadow -parallel none -xml tests/bin/results.xml || status=$?
line=$(grep -o '<assembly [^>]*' tests/bin/results.xml 2>/dev/null | head -1 || true)
passed=$(echo "$line" | sed -n 's/.* passed="\([0-9]*\)".*/\1/p')
failed=$(echo "$line" | sed -n 's/.* failed="\([0-9]*\)".*/\1/p')
echo "${passed:-0} passed, ${failed:-0} failed"
exit $status
