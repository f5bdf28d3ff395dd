#!/bin/bash
# Builds the whole solution and runs every test project under tests/ with the xunit console
# runner under Mono. Forms are created by the tests, so run it on a display or under xvfb-run.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build MITAREL.slnx -c Release -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# The program keeps its trial in the registry: the tests get a registry of their own.
export MONO_REGISTRY_PATH=$(mktemp -d)
# The forms are laid out for Microsoft Sans Serif's metrics: fonts.conf maps it to Liberation Sans.
export FONTCONFIG_FILE=$PWD/fonts.conf
status=0
passed=0
failed=0
for proj in tests/*/*proj; do
  [ -e "$proj" ] || continue
  name=$(basename "${proj%.*}")
  bin=$(dirname "$proj")/bin/Release/net48
  out=$(mktemp)
  # Without shadow copies the program finds its files in the tests' folder, beside it; a test
  # left waiting on a window ends the run after twenty minutes.
  MONO_IOMAP=all timeout 1200 mono "$runner" "$bin/$name.dll" -parallel none -noshadow | tee "$out" || status=1
  read -r total errors fails < <(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p' "$out" | tail -1)
  passed=$((passed + ${total:-0} - ${errors:-0} - ${fails:-0}))
  failed=$((failed + ${errors:-0} + ${fails:-0}))
  rm -f "$out"
done
echo "$passed passed, $failed failed"
exit $status
