#!/usr/bin/env bash
# Prepares the folder given, to be the current folder, as the device's disk. The program's Windows
# paths are plain file names in it; FirmwareExtracted is a link to the folder itself, so that the
# program's ChDir into it keeps the same names, and shutdown.exe is a blank placeholder.
set -e
mkdir -p "$1"
cd "$1"
ln -sfn . 'C:\ProgramData\Beltaro\BeltaroFirmwareUpdateTool\FirmwareExtracted'
touch 'C:\windows\system32\shutdown.exe'
