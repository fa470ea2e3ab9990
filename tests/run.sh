#!/usr/bin/env bash
# Builds BookMe and its tests, starts the stand-in database and runs the tests under Mono, in the
# fr-CH culture, on a virtual display where there is none.
set -e
cd "$(dirname "$0")/.."
bash stubs/start-db.sh
dotnet build tests -nologo -clp:ErrorsOnly
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
run="env LANG=fr_CH.UTF-8 mono $runner tests/bin/Debug/net48/BookMe.Tests.dll -noappdomain $*"
if [ -z "$DISPLAY" ]; then run="xvfb-run -a -s '-screen 0 1280x1024x24' $run"; fi
eval "$run"
