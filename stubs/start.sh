#!/usr/bin/env bash
# Starts CalraVik on this machine with the stand-ins of stubs/: the device profile named by
# CALRAVIK_DEVICE (stubs/device.txt by default) with its registry values loaded, the web service
# stand-in (reports in run/reports.txt) reached by the connection check through http_proxy, cmd
# (log in run/disk/cmd.log), the folder run/disk as the device's disk and current folder, and Xvfb
# when no display is set. Arguments are handed on, e.g. /Admin /SessionID=<id>; with
# /ProvideFeedback /SessionID=<id>, the copy in C:\ProgramData starts, as its logon entry says.
set -e
stubs=$(cd "$(dirname "$0")" && pwd)
[ -n "$DISPLAY" ] || exec xvfb-run -a "$0" "$@"
export CALRAVIK_DEVICE=$(realpath "${CALRAVIK_DEVICE:-$stubs/device.txt}")
export ALLUSERSPROFILE='C:\ProgramData'
export PATH=$stubs:$PATH
for project in src/CalraVik.vbproj stubs/WebService/WebService.vbproj; do
  out=$(dotnet build "$stubs/../$project" -nologo -v q) || { echo "$out"; exit 1; }
done
"$stubs/load-registry.sh"
"$stubs/disk.sh" "$stubs/../run/disk"
cd "$stubs/../run/disk"
bin=$stubs/../src/bin/Debug/net48
# The program copies itself from <its folder>\CalraVik.exe; the copy needs the device stand-in
# beside it and finds its restored config at <its folder>\CalraVik.exe.config.
ln -sf net48/CalraVik.exe "$bin\\CalraVik.exe"
ln -sf "$bin/CalraVik.Device.dll" .
exe=$bin/CalraVik.exe
copy='C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\CalraVik.exe'
if [[ "$*" == */ProvideFeedback* && -f $copy ]]; then
  exe=$PWD/$copy
  ln -sf "disk/$copy.config" "../disk\\CalraVik.exe.config"
fi
mono "$stubs/WebService/bin/Debug/net48/WebService.exe" "$stubs/../src/app.config" ../reports.txt &
service=$!
trap 'kill $service' EXIT
trap 'exit 1' INT TERM
export http_proxy=http://localhost:50731/ no_proxy=localhost,127.0.0.1
mono "$exe" "$@"
# A copy that the program starts itself (restored config, elevation) goes on after it: wait for it.
while pgrep -f CalraVik.exe > /dev/null; do sleep 1; done
