#!/usr/bin/env bash
# Start script for the IRTD probe stand-in (a device stand-in) and VelneDor:
#  1. makes a socat pseudo-terminal pair; the program's end is named like a serial port with COM
#     in it (/dev/ttyUSB_COM1), so that Mono lists it and the last-port prompt recognises it;
#  2. starts the probe stand-in with two probes (addresses 01 and 02) on the other end;
#  3. runs VelneDor (with stubs/fonts.conf for the Windows fonts that the forms name), and stops
#     what it started when the program ends.
# Settings: IRTD_PORT (the program's end), IRTD_ADDRESSES (the stand-in's probes).
set -euo pipefail
root="$(cd "$(dirname "$0")/.." && pwd)"
port="${IRTD_PORT:-/dev/ttyUSB_COM1}"
probe_end="/tmp/irtd-probes-$$"
addresses="${IRTD_ADDRESSES:-01 02}"

dotnet build -nologo -v q "$root/src/VelneDor.vbproj" >/dev/null
dotnet build -nologo -v q "$root/stubs/ProbeStandIn/ProbeStandIn.vbproj" >/dev/null

pids=()
cleanup() { kill "${pids[@]}" 2>/dev/null || true; }
trap cleanup EXIT

socat "pty,raw,echo=0,link=$port" "pty,raw,echo=0,link=$probe_end" &
pids+=($!)
for _ in $(seq 50); do [ -e "$port" ] && [ -e "$probe_end" ] && break; sleep 0.1; done

# shellcheck disable=SC2086
mono "$root/stubs/ProbeStandIn/bin/Debug/net48/ProbeStandIn.exe" "$probe_end" $addresses &
pids+=($!)

FONTCONFIG_FILE="$root/stubs/fonts.conf" MONO_IOMAP=all mono "$root/src/bin/Debug/net48/VelneDor.exe" "$@"
