#!/bin/bash
# Builds NorneMex and its tests, starts the database, and runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
bash db/start.sh
dotnet build tests/NorneMex.Tests.vbproj -v q -nologo
export MONO_IOMAP=all
# The program keeps its own copy of Myconfig.xml in ApplicationData (~/.config/NorneMex) once it has
# run: the tests start from the shipped one, in a folder of their own.
export XDG_CONFIG_HOME="$PWD/tests/bin/config"
rm -rf "$XDG_CONFIG_HOME"
# The runner runs from the tests' folder, so that the program's Application.StartupPath holds its
# files (Myconfig.xml, tabel.txt) as it does beside NorneMex.exe.
cp -r ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/. tests/bin/Debug/net48/
cd tests/bin/Debug/net48
# Mono's libgdiplus can abort in its font cleanup ("double free"), and Mono's crash report then
# hangs: a run that crashes or hangs instead of giving a result (status 124 or >= 128) runs once
# more. Failed tests give their count as status and are not run again.
for attempt in 1 2; do
  status=0
  timeout 900 xvfb-run -a mono nunit3-console.exe NorneMex.Tests.dll --noresult --inprocess || status=$?
  if [ "$status" -ne 124 ] && [ "$status" -lt 128 ]; then exit "$status"; fi
  echo "test run ended without a result (status $status)" >&2
  bash ../../../../db/start.sh
done
exit "$status"
