#!/bin/bash
# Builds the whole solution and runs every test project under tests/ with the xunit console
# runner under Mono. Forms are created by the tests, so run it on a display or under xvfb-run.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build MITAREL.slnx -c Release -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
status=0
for proj in tests/*/*proj; do
  [ -e "$proj" ] || continue
  name=$(basename "${proj%.*}")
  dll=$(dirname "$proj")/bin/Release/net48/$name.dll
  MONO_IOMAP=all mono "$runner" "$dll" -parallel none || status=1
done
exit $status
