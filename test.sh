#!/bin/bash
# Builds everything (build.sh: the site, the stand-ins, the tests) and runs all tests under mono. The tests
# start the site themselves (start.sh) on their own ports. Ends with "N passed, N failed".
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
./build.sh -nologo -v:q
RUNNER="$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48" -name xunit.console.exe | head -1)"
# Mono at times hangs for good while it unloads the AppDomain that the runner makes for the tests, so
# the tests run in the runner's own domain (-appdomains denied). That domain reads the runner's .config:
# the runner is copied beside Tests.dll, with the tests' App.config as its own.
cp "$(dirname "$RUNNER")"/xunit.console.exe "$(dirname "$RUNNER")"/xunit.runner.*.dll tests/bin/
cp tests/bin/Tests.dll.config tests/bin/xunit.console.exe.config
set +e
(cd tests/bin && mono xunit.console.exe Tests.dll -noshadow -appdomains denied "$@") | tee tests/bin/resultado.txt
status=${PIPESTATUS[0]}
set -e
line=$(grep -E "Total: [0-9]+" tests/bin/resultado.txt | tail -1)
total=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/')
errors=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
failed=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
skipped=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
echo "$((total - errors - failed - skipped)) passed, $((failed + errors)) failed"
exit $status
