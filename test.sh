#!/bin/bash
# Builds every project of Karma.slnx and runs the tests under Mono and Xvfb, on two screens (Video 2
# needs a second one).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build Karma.slnx -c Release -nologo -v q
# The runner goes beside the tests, so that Karma's code finds its folders beside the program.
cp -r "$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/." tests/bin/Release/net48/
export MONO_IOMAP=all
# Karma keeps its data in the home folder: the tests get a new one.
export HOME="$(mktemp -d)"
# Mono can crash or wait while the process ends, after every test has run: the results are read
# from the run's output, and a run that breaks off before its end is run once more.
log=/tmp/karma-tests.log
set +e
for attempt in 1 2; do
    setsid timeout 1200 xvfb-run -a -s "+xinerama -screen 0 1280x1024x24 -screen 1 1024x768x24" mono tests/bin/Release/net48/xunit.console.exe tests/bin/Release/net48/Tests.dll -noshadow -noappdomain -parallel none -verbose > "$log" 2>&1 &
    runner=$!
    while kill -0 $runner 2>/dev/null && ! grep -q 'Finished: *Tests' "$log"; do sleep 1; done
    for i in $(seq 30); do kill -0 $runner 2>/dev/null && ! grep -q 'EXECUTION SUMMARY' "$log" && sleep 1; done
    kill -- -$runner 2>/dev/null; wait $runner 2>/dev/null
    cat "$log"
    grep -q 'Finished: *Tests' "$log" && break
done
finished=$(grep -c '\[FINISHED\]' "$log")
failed=$(grep -c '\[FAIL\]' "$log")
echo "$((finished - failed)) passed, $failed failed"
grep -q 'Finished: *Tests' "$log" && [ "$failed" -eq 0 ] && [ "$finished" -gt 0 ]
