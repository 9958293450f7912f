#!/bin/sh
# Builds the program and its tests and runs the tests under Mono on a virtual display, with a
# scratch HOME (registry, application folder, Documents). Ends with one line: N passed, N failed.
cd "$(dirname "$0")"
dotnet build tests/SyvoRix.Tests.vbproj -v q -nologo || exit 1
RUNNER="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
SCRATCH=$(mktemp -d)
HOME=$SCRATCH MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
  mono "$RUNNER" tests/bin/Debug/net48/SyvoRix.Tests.dll -noshadow -parallel none -noappdomain "$@" > "$SCRATCH/results.txt" 2>&1
RC=$?
cat "$SCRATCH/results.txt"
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$SCRATCH/results.txt" | tail -1 |
  { read T E F S; echo "$((${T:-0} - ${E:-0} - ${F:-0} - ${S:-0})) passed, $((${E:-1} + ${F:-0})) failed"; }
exit $RC
