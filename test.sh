#!/usr/bin/env bash
# Builds Invia Archivi and its tests, starts the stand-ins when they are not up, and runs every test under Xvfb.
set -e
root=$(cd "$(dirname "$0")" && pwd)
bash "$root/stubs/up.sh"
dotnet build "$root/tests" -nologo -v q
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
cd "$root/tests/bin/Debug/net48"
set +e
MONO_IOMAP=all timeout 1800 xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" InviaArchivi.Tests.dll -parallel none "$@" | tee "$root/tests/risultati.log"
rc=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: [0-9]*, Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3/p' "$root/tests/risultati.log" | tail -1 |
  while read total failed skipped; do echo "$((total - failed - skipped)) passed, $failed failed, $skipped skipped"; done
exit $rc
