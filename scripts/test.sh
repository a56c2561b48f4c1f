#!/usr/bin/env bash
# Builds every part and runs every test project under Mono with the xunit console runner.
set -euo pipefail
cd "$(dirname "$0")/.."

dotnet build RalbeTix.sln -nologo -v q

packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
runner="$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"

status=0
for dll in tests/*/bin/Debug/net48/*.Tests.dll; do
  mono "$runner" "$dll" || status=1
done
exit $status
