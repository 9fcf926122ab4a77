#!/bin/bash
# Builds every part and its tests, runs each test project under Mono and Xvfb,
# and closes with the line "N passed, N failed".
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
fail=0
for p in PolarityTor/src/PolarityTor.csproj Zip/src/Zip.vbproj TrayApp/src/TrayApp.vbproj Polarity/src/Polarity.vbproj; do
  dotnet build "$p" -nologo -v q -clp:ErrorsOnly || fail=1
done
passed=0; failed=0
for t in tests/*.Tests; do
  n=$(basename "$t")
  if ! dotnet build "$t/$n.vbproj" -nologo -v q -clp:ErrorsOnly; then failed=$((failed+1)); continue; fi
  home=$(mktemp -d); mkdir "$home/home"
  # A fresh copy of the runner each time: the program keeps its config folder beside the
  # running executable (Application.StartupPath), so no state is left between runs.
  cp -r ~/.nuget/packages/nunit.consolerunner/3.22.0/tools "$home/runner"
  runner=$home/runner/nunit3-console.exe
  # The tests run in the runner's own domain (--domain=None, their folder on MONO_PATH): Mono may
  # abort while it unloads a test domain, before the count is printed.
  out=$(TMPDIR=$home HOME=$home/home XDG_DATA_HOME=$home/.local/share XDG_CONFIG_HOME=$home/.config MONO_PATH=$PWD/$t/bin/Debug/net48 xvfb-run -a mono "$runner" --inprocess --domain=None --noresult --labels=Before "$t/bin/Debug/net48/$n.dll" 2>&1)
  rm -rf "$home"
  line=$(echo "$out" | grep -E '^\s*Test Count:' | tail -1)
  # With no count the runner died: the test it was in is shown.
  [ -z "$line" ] && echo "$n: the runner ended without a count, in:" && echo "$out" | grep -E '^=> ' | tail -1
  echo "$out" | grep -E 'Failed|Error|Test Count' | grep -v -E 'Values:|^=> ' | head -60
  p=$(echo "$line" | sed -E 's/.*Passed: ([0-9]+).*/\1/'); f=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
  if [ -z "$line" ]; then echo "$out" | tail -20; failed=$((failed+1)); else passed=$((passed+p)); failed=$((failed+f)); fi
done
[ $fail = 1 ] && failed=$((failed+1)) && echo "a build failed"
echo "$passed passed, $failed failed"
[ $failed = 0 ]
