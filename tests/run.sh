#!/usr/bin/env bash
# Builds the test projects and runs every test under Mono on one xvfb-run display; ends with "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")"
# One virtual display for the whole run: display servers started one after another can race for the same number. It
# does not reset when its last client leaves: during a reset it refuses the next program's connection.
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" bash "$(pwd)/run.sh" "$@"; fi
export MONO_IOMAP=all
# The program's users run it under Bosnian regional settings (day-first dates, decimal comma): so do the tests.
export LANG=bs_BA.UTF-8
# Mono keeps the registry under HOME: every run starts with none; the packages stay in the first HOME's folder, where
# the test projects' restore puts the runner. Sounds go to a null device.
export NUGET_PACKAGES="${NUGET_PACKAGES:-$HOME/.nuget/packages}"
export HOME="$(mktemp -d)"
export ALSA_CONFIG_PATH="/usr/share/alsa/alsa.conf:$(pwd)/asound-null.conf"
runner="$NUGET_PACKAGES/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
passed=0; failed=0; rc=0
# Runs one test assembly (with xunit.console's filters) in a process of its own and adds up its results.
run() {
  local xml; xml="$(mktemp)"
  mono "$runner" "$@" -noshadow -xml "$xml" || rc=1
  passed=$((passed + $(grep -o 'passed="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)))
  failed=$((failed + $(grep -o 'failed="[0-9]*"' "$xml" | head -1 | tr -dc 0-9)))
}
for proj in */*.Tests.vbproj; do
  dotnet build "$proj" -nologo -v q -clp:ErrorsOnly
done
run Switch.Tests/bin/Debug/net48/Switch.Tests.dll
# The start and live-update tests drive whole CalnoVex processes with xdotool: each in a run of its own, apart from the
# in-process tests.
run CalnoVex.Tests/bin/Debug/net48/CalnoVex.Tests.dll -method CalnoVex.Tests.StartTests.FirstStartCreatesTheDatabaseAndAWrongPasswordIsRefused
run CalnoVex.Tests/bin/Debug/net48/CalnoVex.Tests.dll -method CalnoVex.Tests.StartTests.FirstStartWarnsWhenNoServerAnswers
run CalnoVex.Tests/bin/Debug/net48/CalnoVex.Tests.dll -method CalnoVex.Tests.StartTests.SecondStartGoesToTheLoginAndSpeaksTheUsersLanguage
run CalnoVex.Tests/bin/Debug/net48/CalnoVex.Tests.dll -method CalnoVex.Tests.LiveUpdateTests.PokreniPutsTheNewVersionInPlaceThroughSwitch
run CalnoVex.Tests/bin/Debug/net48/CalnoVex.Tests.dll -method CalnoVex.Tests.LiveUpdateTests.TheSameVersionIsAlreadyTheNewest
run CalnoVex.Tests/bin/Debug/net48/CalnoVex.Tests.dll -noclass CalnoVex.Tests.StartTests -noclass CalnoVex.Tests.LiveUpdateTests
echo "$passed passed, $failed failed"
exit $rc
