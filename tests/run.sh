#!/usr/bin/env bash
# Builds the test projects and runs every test under Mono inside xvfb-run; ends with "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
# Mono keeps the registry under HOME: every run starts with none. Sounds go to a null device.
runner_home="${NUGET_PACKAGES:-$HOME/.nuget/packages}"
export HOME="$(mktemp -d)"
export ALSA_CONFIG_PATH="/usr/share/alsa/alsa.conf:$(pwd)/asound-null.conf"
runner="$runner_home/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
passed=0; failed=0; rc=0
for proj in */*.Tests.vbproj; do
  name="$(basename "$proj" .vbproj)"
  dotnet build "$proj" -nologo -v q -clp:ErrorsOnly
  xml="$(mktemp)"
  xvfb-run -a mono "$runner" "$(dirname "$proj")/bin/Debug/net48/$name.dll" -noshadow -xml "$xml" || rc=1
  passed=$((passed + $(grep -o 'passed="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)))
  failed=$((failed + $(grep -o 'failed="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)))
done
echo "$passed passed, $failed failed"
exit $rc
