#!/usr/bin/env bash
# Builds all the parts and runs every test under Mono with the xunit console runner, under Xvfb
# where there is no display. Fails when the build or a test fails.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build ViewerExample.slnx
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
run=(mono "$runner" tests/*/bin/Debug/net48/*.Tests.dll -parallel none)
if [ -z "${DISPLAY:-}" ]; then
  run=(xvfb-run -a "${run[@]}")
fi
"${run[@]}"
