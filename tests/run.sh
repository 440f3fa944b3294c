#!/bin/bash
# Builds the program, the stand-ins and the tests, then runs every test under mono and Xvfb
# in a fresh working folder. Prints "N passed, N failed" last.
set -e
ROOT="$(cd "$(dirname "$0")/.." && pwd)"
for p in "$ROOT"/stubs/*/*.vbproj "$ROOT/tests/Dalleza.Tests.vbproj"; do
  dotnet build "$p" -nologo -v q -clp:ErrorsOnly
done
RUNNER="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
WORK="$(mktemp -d)"
cd "$WORK"
set +e
# A run that hangs (a modal box nobody answers) is stopped after 15 minutes.
PATH="$ROOT/stubs/bin:$PATH" timeout 900 xvfb-run -a -s "-screen 0 1280x1024x24" \
  mono "$RUNNER" "$ROOT/tests/bin/Debug/net48/Dalleza.Tests.exe" -noshadow -parallel none -xml "$WORK/results.xml" "$@"
rc=$?
set -e
passed=$(grep -o 'passed="[0-9]*"' "$WORK/results.xml" 2>/dev/null | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' "$WORK/results.xml" 2>/dev/null | head -1 | tr -dc 0-9)
echo "${passed:-0} passed, ${failed:-0} failed"
exit $rc
