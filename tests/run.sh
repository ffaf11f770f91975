#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs all tests under Mono (inside Xvfb when
# there is no display). Exits non-zero when a build or a test fails.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/MagicTunning.Tests.vbproj -nologo -v q
out=tests/bin/Debug
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)
cp -f "$runner"/* src/bin/Debug/lib*.so "$out"/
rm -f "$out/Configure.mdb" && sqlite3 -bail "$out/Configure.mdb" < src/Configure.sql
cd "$out"
export MONO_IOMAP=all LD_PRELOAD="$PWD/libptyshim.so"
run() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1280x1024x24" "$@"; fi; }
rc=0
run mono xunit.console.exe MagicTunning.Tests.dll -noshadow -parallel none | tee xunit.log || rc=$?
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/echo "$((\1-\2-\3-\4)) passed, $((\2+\3)) failed, \4 skipped"/p' xunit.log | sh
exit $rc
