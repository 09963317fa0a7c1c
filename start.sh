#!/bin/bash
# Starts the database, builds NorneMex and opens its main window under Mono.
set -euo pipefail
cd "$(dirname "$0")"
bash db/start.sh
dotnet build src/NorneMex.vbproj -v q -nologo
cd src/bin/Debug/net48
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a mono NorneMex.exe; else exec mono NorneMex.exe; fi
