#!/usr/bin/env bash
# Builds if needed and starts the program with its stand-ins: socat pseudo-terminals for the two
# serial ports (/tmp/magictunning/COM1, COM2, as the Serial table names them), the device stand-in
# (stubs/DeviceStub) on their other ends, on the USR TCP port and as the decoders, the DVR platform's
# MariaDB on 127.0.0.1:3306 (stubs/MySql), and the program
# itself in its output folder (under xvfb-run when there is no display).
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
run=${MT_HOME:-/tmp/magictunning}
dotnet build "$root/src/MagicTunning.vbproj" -nologo -v q
dotnet build "$root/stubs/DeviceStub/DeviceStub.vbproj" -nologo -v q
bash "$root/stubs/MySql/start-mysql.sh"
mkdir -p "$run"
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
for n in 1 2; do
  rm -f "$run/COM$n" "$run/dev$n"
  socat pty,raw,echo=0,link="$run/COM$n" pty,raw,echo=0,link="$run/dev$n" & pids+=($!)
done
while [ ! -e "$run/COM1" ] || [ ! -e "$run/COM2" ]; do sleep 0.1; done
if [ -n "${MT_HOME:-}" ]; then # a further copy (README): own registry and files, ports that lead nowhere
  mkdir -p "$run/bin" && cp -ru "$root/src/bin/Debug/." "$run/bin/"
  sqlite3 "$run/bin/Configure.mdb" "UPDATE Serial SET Port='$run/COM'||(ID+1)"
  for n in 1 2; do cat "$run/dev$n" > /dev/null & pids+=($!); done
  cd "$run/bin" && export HOME=$run
else
mono "$root/stubs/DeviceStub/bin/Debug/DeviceStub.exe" --serial0 "$run/dev1" --serial1 "$run/dev2" \
  --tcp 127.0.0.1:1000 --udp 127.0.0.1:8002:4 --http 127.0.0.1:80 > "$run/device.log" 2>&1 & pids+=($!)
echo "device stand-in output: $run/device.log"
cd "$root/src/bin/Debug"
fi
# Under zh_CN the text the program sends in GBK (VB Asc) takes code page 936, as on its home systems.
export LANG=zh_CN.GBK MONO_IOMAP=all LD_PRELOAD="$PWD/libptyshim.so"
if [ -n "${DISPLAY:-}" ]; then mono MagicTunning.exe "$@"; else xvfb-run -a -s "-screen 0 1600x1000x24" mono MagicTunning.exe "$@"; fi
