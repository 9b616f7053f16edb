#!/usr/bin/env bash
# Builds ManageMe and its tests, runs every test under Mono and Xvfb, and ends with "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
dotnet build tests/ManageMe.Tests.vbproj -c Release -v q -nologo || { echo "0 passed, 1 failed"; exit 1; }
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48*/xunit.console.exe | head -n 1)
out=tests/bin/Release/net48
rm -f "$out/results.xml"
LANG=en_AU.UTF-8 MONO_IOMAP=all timeout -k 30 1200 xvfb-run -a -s "-screen 0 1280x1024x24" \
  mono "$runner" "$out/ManageMe.Tests.dll" -parallel none -noappdomain -xml "$out/results.xml" "$@"
# Mono's WinForms finalizers may throw as the runner exits, so the result file decides.
[ -f "$out/results.xml" ] || { echo "0 passed, 1 failed"; exit 1; } # e.g. a hang ended by timeout
total=$(grep -o 'total="[0-9]*"' "$out/results.xml" 2>/dev/null | head -n 1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' "$out/results.xml" 2>/dev/null | head -n 1 | tr -dc 0-9)
errors=$(grep -o 'errors="[0-9]*"' "$out/results.xml" 2>/dev/null | head -n 1 | tr -dc 0-9)
skipped=$(grep -o 'skipped="[0-9]*"' "$out/results.xml" 2>/dev/null | head -n 1 | tr -dc 0-9)
total=${total:-0}; failed=$(( ${failed:-0} + ${errors:-1} )); skipped=${skipped:-0}
echo "$(( total - failed - skipped )) passed, $failed failed"
[ "$failed" = 0 ] && [ "$total" -gt 0 ]
