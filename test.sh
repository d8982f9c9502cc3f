#!/bin/bash
# Builds every project of Karma.slnx and runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build Karma.slnx -c Release -nologo -v q
# The runner goes beside the tests, so that Karma's code finds its folders beside the program.
cp -r "$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/." tests/bin/Release/net48/
export MONO_IOMAP=all
export LD_PRELOAD="$PWD/tests/bin/Release/net48/libmonofix.so"
# Karma keeps its data in the home folder: the tests get a new one.
export HOME="$(mktemp -d)"
set +e
timeout 1200 xvfb-run -a -s "-screen 0 1280x1024x24" mono tests/bin/Release/net48/xunit.console.exe tests/bin/Release/net48/Tests.dll -noshadow -parallel none | tee /tmp/karma-tests.log
status=${PIPESTATUS[0]}
set -e
summary=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*' /tmp/karma-tests.log | tail -1)
total=$(echo "$summary" | sed 's/Total: \([0-9]*\).*/\1/')
errors=$(echo "$summary" | sed 's/.*Errors: \([0-9]*\).*/\1/')
failed=$(echo "$summary" | sed 's/.*Failed: \([0-9]*\)/\1/')
echo "$((total - errors - failed)) passed, $((failed + errors)) failed"
exit $status
