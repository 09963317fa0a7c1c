#!/bin/bash
# Builds NorneMex and its tests, starts the database, and runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
bash db/start.sh
dotnet build tests/NorneMex.Tests.vbproj -v q -nologo
export MONO_IOMAP=all
# The runner runs from the tests' folder, so that the program's Application.StartupPath holds its
# files (Myconfig.xml, tabel.txt) as it does beside NorneMex.exe.
cp -r ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/. tests/bin/Debug/net48/
cd tests/bin/Debug/net48
xvfb-run -a mono nunit3-console.exe NorneMex.Tests.dll --noresult --inprocess
