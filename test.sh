#!/bin/bash
# Builds NorneMex and its tests, starts the database, and runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
bash db/start.sh
dotnet build tests/NorneMex.Tests.vbproj -v q -nologo
export MONO_IOMAP=all
xvfb-run -a mono ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe \
  tests/bin/Debug/net48/NorneMex.Tests.dll --noresult --inprocess
