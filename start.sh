#!/usr/bin/env bash
# Builds garriRen and starts it under Mono with the stand-ins it needs. Without a desktop, run it
# under Xvfb: xvfb-run -a ./start.sh
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src
export Temp="${Temp:-/tmp}" MONO_IOMAP=all
cd src/bin/Debug/net48
mono garriRen.exe
