#!/bin/bash
# Builds every part and runs all tests under Mono; the last line is "N passed, N failed".
set -o pipefail
cd "$(dirname "$0")/.."
dotnet build TestMaster.slnx -nologo -v q || exit 1
out=$(mktemp)
(cd tests/bin/Debug/net48 && MONO_IOMAP=all mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" Tests.dll -noshadow) | tee "$out"
status=$?
perl -ne 'if (/Total: (\d+), Errors: (\d+), Failed: (\d+), Skipped: (\d+)/) { print $1 - $3 - $4 - $2, " passed, ", $3 + $2, " failed\n" }' "$out"
exit $status
