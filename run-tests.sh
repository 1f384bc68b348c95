#!/usr/bin/env bash
# Builds everything, then runs each test assembly with xunit's net48 console runner under mono;
# the window tests need a display, so they run under xvfb-run when none is set.
set -u
cd "$(dirname "$0")"
dotnet build CanLine1.slnx -nologo -v q || exit 1
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
display=""
[ -z "${DISPLAY:-}" ] && display="xvfb-run -a"
passed=0 failed=0 rc=0
for t in 002_CanLine1NET/tests/bin/Debug/net48/CanLine1_NET.Tests.dll \
         003_CanLine1SampleCANCSharp/tests/bin/Debug/net48/CanLine1SampleCANCSharp.Tests.dll \
         004_CanLine1SampleCANVB/tests/bin/Debug/net48/CanLine1SampleCANVB.Tests.dll \
         001_CanLine1SampleLINVB/tests/bin/Debug/net48/CanLine1SampleLINVB.Tests.dll; do
  out=$($display mono "$runner" "$t" -parallel none -noshadow 2>&1) || rc=1
  echo "$out"
  total=$(echo "$out" | sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p')
  set -- ${total:-0 1 0}
  passed=$((passed + $1 - $3)); failed=$((failed + $2 + $3))
done
echo "$passed passed, $failed failed"
[ "$failed" = 0 ] && exit $rc || exit 1
