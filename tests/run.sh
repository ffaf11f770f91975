#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs all tests under Mono (inside Xvfb when
# there is no display). Exits non-zero when a build or a test fails.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/MagicTunning.Tests.vbproj -nologo -v q
out=tests/bin/Debug
mkdir -p "$out/Array" "$out/Cycle" # the matrix dialogs' folders, as the build makes them beside the program
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)
cp -f "$runner"/* src/bin/Debug/lib*.so src/bin/Debug/HZK16.GBK src/USR.ini src/DVRSetting.ini src/CmdDisplay.dis "$out"/
cd "$out"
export LANG=zh_CN.GBK MONO_IOMAP=all LD_PRELOAD="$PWD/libptyshim.so" # GBK text as start.sh
if [ -z "${DISPLAY:-}" ]; then
  n=90; while [ -e /tmp/.X11-unix/X$n ] || [ -e /tmp/.X$n-lock ]; do n=$((n + 1)); done
  Xvfb :$n -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 & xvfb=$!
  trap 'kill $xvfb 2>/dev/null || true' EXIT
  export DISPLAY=:$n; sleep 1
fi
# Each test class runs in a process of its own, because the program keeps its state in modules and
# default form instances. The program's foreground threads outlive the last test and Mono's WinForms
# may crash in its finalizers, so each runner (with the socat processes of its tests) is stopped once
# it has printed its summary.
total=0; bad=0; skipped=0
runclass() {
  rm -f Configure.mdb && sqlite3 -bail Configure.mdb < ../../../src/Configure.sql # a fresh database for each run
  setsid timeout 900 mono xunit.console.exe MagicTunning.Tests.dll -noshadow -noappdomain -parallel none \
    -class "MagicTunning.Tests.$1" > "$1.log" 2>&1 & runner=$!
  while kill -0 $runner 2>/dev/null && ! grep -q 'Total: [0-9]*, Errors' "$1.log"; do sleep 1; done
  sleep 1; kill -- -$runner 2>/dev/null || true
  summary=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$1.log")
}
for class in ${ONLY:-$(sed -n 's/^Public Class \([A-Za-z]*Tests\)$/\1/p' ../../*.vb)}; do # ONLY="ATests BTests" runs those classes
  runclass "$class"
  # A runner that Mono ends before its summary (a crash in WinForms' finalizers) is run once more.
  [ -n "$summary" ] || { echo "$class: no test summary, run again"; runclass "$class"; }
  [ -n "$summary" ] || { cat "$class.log"; echo "$class: no test summary"; summary="1 1 0 0"; }
  read -r t e f s <<< "$summary"
  [ $((e + f)) -eq 0 ] || sed -n '/\[FAIL\]/,/Finished:/p' "$class.log"
  echo "$class: $((t - e - f - s)) passed, $((e + f)) failed"
  total=$((total + t)); bad=$((bad + e + f)); skipped=$((skipped + s))
done
echo "$((total - bad - skipped)) passed, $bad failed, $skipped skipped"
[ "$bad" -eq 0 ]
