#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on a virtual display.
# The last line it prints is "N passed, N failed"; it exits non-zero when the build or a test fails.
set -uo pipefail
cd "$(dirname "$0")"
dotnet build RALLETIA.Tests.vbproj -nologo -v q -clp:ErrorsOnly || { echo "0 passed, 1 failed"; exit 1; }
export MONO_IOMAP=all LANG=hr_HR.UTF-8
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# A home of the run's own: the common database and the registration settings land there.
export HOME=$(mktemp -d)
out=$(mktemp)
xvfb-run -a -s '-screen 0 1280x1024x24' mono "$runner" bin/Debug/net48/RALLETIA.Tests.dll -noshadow "$@" 2>&1 | grep -v "Gtk-WARNING\|fallback 'C' locale" | tee "$out"
rc=${PIPESTATUS[0]}
total=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$out" | tail -1)
set -- $total
if [ -z "$total" ]; then echo "0 passed, 1 failed"; exit 1; fi
echo "$(( $1 - $2 - $3 - $4 )) passed, $(( $2 + $3 )) failed"
exit $rc
