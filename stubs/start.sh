#!/usr/bin/env bash
# Starts CalraVik on this machine with the stand-ins of stubs/: the device profile named by
# CALRAVIK_DEVICE (stubs/device.txt by default) with its registry values loaded, the web service
# stand-in (reports in run/reports.txt) reached by the connection check through http_proxy, the
# folder run/disk as the device's disk and current folder, and Xvfb when no display is set.
# Arguments are handed on, e.g. /Admin /SessionID=<id> or /ProvideFeedback /SessionID=<id>.
set -e
stubs=$(cd "$(dirname "$0")" && pwd)
[ -n "$DISPLAY" ] || exec xvfb-run -a "$0" "$@"
export CALRAVIK_DEVICE=$(realpath "${CALRAVIK_DEVICE:-$stubs/device.txt}")
export ALLUSERSPROFILE='C:\ProgramData'
for project in src/CalraVik.vbproj stubs/WebService/WebService.vbproj; do
  out=$(dotnet build "$stubs/../$project" -nologo -v q) || { echo "$out"; exit 1; }
done
"$stubs/load-registry.sh"
mkdir -p "$stubs/../run/disk"
cd "$stubs/../run/disk"
mono "$stubs/WebService/bin/Debug/net48/WebService.exe" "$stubs/../src/app.config" ../reports.txt &
service=$!
trap 'kill $service' EXIT
trap 'exit 1' INT TERM
export http_proxy=http://localhost:50731/ no_proxy=localhost,127.0.0.1
mono "$stubs/../src/bin/Debug/net48/CalraVik.exe" "$@"
# A copy that the program starts itself (restored config, elevation) goes on after it: wait for it.
while pgrep -f CalraVik.exe > /dev/null; do sleep 1; done
