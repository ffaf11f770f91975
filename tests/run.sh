#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs all tests under Mono (inside Xvfb when
# there is no display). Exits non-zero when a build or a test fails.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/MagicTunning.Tests.vbproj -nologo -v q
out=tests/bin/Debug
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)
cp -f "$runner"/* src/bin/Debug/lib*.so src/USR.ini src/DVRSetting.ini "$out"/
rm -f "$out/Configure.mdb" && sqlite3 -bail "$out/Configure.mdb" < src/Configure.sql
cd "$out"
export MONO_IOMAP=all LD_PRELOAD="$PWD/libptyshim.so"
run() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a -s "-screen 0 1280x1024x24" "$@"; fi; }
# Mono's WinForms may crash in its finalizers after the last test, so the summary decides.
run timeout 1800 mono xunit.console.exe MagicTunning.Tests.dll -noshadow -noappdomain -parallel none | tee xunit.log || true
summary=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' xunit.log)
[ -n "$summary" ] || { echo "0 passed, 1 failed (no test summary)"; exit 1; }
read -r total errors failed skipped <<< "$summary"
echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
[ "$((errors + failed))" -eq 0 ]
