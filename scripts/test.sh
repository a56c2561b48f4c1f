#!/usr/bin/env bash
# Builds every part, starts the stand-ins (stubs/start.sh) and runs every test project under Mono
# with the xunit console runner, under Xvfb and with a throw-away $HOME for the program's settings.
set -euo pipefail
cd "$(dirname "$0")/.."

dotnet build RalbeTix.sln -nologo -v q

stubs/start.sh
trap stubs/stop.sh EXIT

packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"

home=$(mktemp -d)
status=0
for dll in tests/*/bin/Debug/net48/*.Tests.dll; do
  HOME="$home" xvfb-run -a mono "$runner" "$dll" || status=1
done
exit $status
