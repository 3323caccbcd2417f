#!/bin/bash
# Builds the program, the stand-ins and the tests, then runs the tests under Mono (DISPLAY must
# name an X display, e.g. Xvfb). The tests get a home of their own, so the settings they write
# (Mono keeps the registry under the home folder) leave the user's alone.
set -e
cd "$(dirname "$0")/.."
dotnet build ActivityIndicator.slnx
runner=$(dirname "$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)")
out=$PWD/tests/ActivityIndicator.Tests/bin/Debug/net48
export HOME=$(mktemp -d) PATH=$PWD/stubs:$PATH MONO_IOMAP=all
mkdir -p "$HOME/Desktop"
cd "$out"
# The runner is the entry assembly, so it runs from beside the program: Application.StartupPath
# (the program's logs folder) is then the test output folder.
cp -n "$runner"/xunit.console.exe* "$runner"/xunit.runner.*.dll .
rm -rf logs
set +e
mono --debug xunit.console.exe ActivityIndicator.Tests.dll -noappdomain -parallel none | tee "$HOME/result.txt"
rc=${PIPESTATUS[0]}
# The plain closing line: N passed, N failed.
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$HOME/result.txt" | tail -1 |
    while read t e f s; do echo "$((t - e - f - s)) passed, $((e + f)) failed, $s skipped"; done
exit $rc
