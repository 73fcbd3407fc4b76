#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs every test under Mono on the
# desktop of scripts/session.sh. Tests run with a HOME of their own, so the trial counter and
# settings of the user's own launches are left alone; cups-pdf still prints into the user's
# ~/PDF (PDF_DIR). Ends with the line "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
. scripts/session.sh
dotnet build tests/Fenlanor.Tests/Fenlanor.Tests.vbproj || exit 1
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
out=tests/Fenlanor.Tests/bin/Debug/net48
export PDF_DIR=$HOME/PDF XAUTHORITY=${XAUTHORITY:-$HOME/.Xauthority}
HOME=$(mktemp -d) mono "$runner" "$out/Fenlanor.Tests.dll" -noappdomain -parallel none -xml "$out/results.xml" "$@"
rc=$?
total=$(grep -o 'total="[0-9]*"' "$out/results.xml" | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' "$out/results.xml" | head -1 | tr -dc 0-9)
echo "$((total - failed)) passed, $failed failed"
exit $rc
