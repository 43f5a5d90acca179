#!/usr/bin/env bash
# Builds garriRen and starts it under Mono with the stand-ins it needs: the support service stand-in
# runs while the program runs and stores tickets in ./tickets. Without a desktop, run it under Xvfb:
# xvfb-run -a ./start.sh
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src
dotnet build stubs/SupportService
export Temp="${Temp:-/tmp}" MONO_IOMAP=all
mono stubs/SupportService/bin/Debug/net48/SupportService.exe "$PWD/tickets" &
trap 'kill $!' EXIT
cd src/bin/Debug/net48
mono garriRen.exe
