#!/usr/bin/env bash
# Builds garriRen and starts it under Mono with the stand-ins it needs: the support service stand-in
# runs while the program runs and stores tickets in ./tickets; the Notepad stand-in is on PATH. It sets
# what a Windows session would: Temp, the user's domain and a desktop folder. Without a desktop, run it
# under Xvfb: xvfb-run -a ./start.sh
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src
dotnet build stubs/SupportService
dotnet build stubs/Notepad
export Temp="${Temp:-/tmp}" MONO_IOMAP=all userdnsdomain="${userdnsdomain:-KUNDE.LOCAL}"
export PATH="$PWD/stubs/Notepad:$PATH"
mkdir -p "$HOME/Desktop"
mono stubs/SupportService/bin/Debug/net48/SupportService.exe "$PWD/tickets" &
trap 'kill $!' EXIT
cd src/bin/Debug/net48
mono garriRen.exe
