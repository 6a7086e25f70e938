#!/bin/bash
# Builds everything and runs all tests under Mono on a virtual display. The tests run in xunit's
# console runner beside 在子's tests: 在子 reads its files from Application.StartupPath, which Mono
# takes from the running .exe, so `dotnet test`'s own test host (in the SDK's folder) can't serve.
set -e
cd "$(dirname "$0")/.."
dotnet build StoM.sln -nologo -v q
export MONO_IOMAP=all
# The Japanese culture and font of 在子's users, as the README starts it.
export LANG=ja_JP.UTF-8
out=001_StoM/tests/bin/Debug/net48
log=$(mktemp)
set +e
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$out/xunit.console.exe" \
    "$out/StoM.Tests.dll" 002_helraNex/tests/bin/Debug/net48/App.Tests.dll -parallel none -noshadow "$@" | tee "$log"
status=${PIPESTATUS[0]}
# xunit's summary rows read "Total: N, Errors: E, Failed: F, Skipped: S": one plain line for all.
awk -F'[:,] *' '/ Total: /{t+=$2; f+=$4+$6; s+=$8} END{print t-f-s " passed, " f " failed, " s " skipped"}' "$log"
rm -f "$log"
exit $status
