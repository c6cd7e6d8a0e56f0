#!/usr/bin/env bash
# Builds the program, the probe stand-in and the tests, then runs the tests under Mono and Xvfb.
set -uo pipefail
root="$(cd "$(dirname "$0")/.." && pwd)"
export MONO_IOMAP=all
dotnet build -nologo -v q -clp:ErrorsOnly "$root/stubs/ProbeStandIn/ProbeStandIn.vbproj" || exit 1
dotnet build -nologo -v q -clp:ErrorsOnly "$root/tests/VelneDor.Tests/VelneDor.Tests.vbproj" || exit 1
runner="$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)"
cd "$root/tests/VelneDor.Tests/bin/Debug/net48"
log="$(mktemp)"
timeout 1500 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" VelneDor.Tests.dll -noshadow 2>&1 | tee "$log"
status=${PIPESTATUS[0]}
pkill -f irtd-test-probes || true
summary="$(grep -Eo 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+' "$log" | tail -1)"
read -r total errors failed skipped < <(echo "$summary" | grep -Eo '[0-9]+' | tr '\n' ' ')
echo "$((${total:-0} - ${errors:-0} - ${failed:-0} - ${skipped:-0})) passed, $((${failed:-0} + ${errors:-0})) failed, ${skipped:-0} skipped"
[ -n "$summary" ] || status=1
exit "$status"
