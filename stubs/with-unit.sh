#!/usr/bin/env bash
# Runs COMMAND against the InClimate unit stand-in (UnitStandIn.vb) over a serial link made with
# socat. COMMAND runs in a private mount namespace whose /dev holds only what a program needs and
# ttyUSB0, the program's end of the link; UNIT_FILE names the stand-in's unit file (a copy of
# stubs/unit.txt) and MONO_CONFIG lets Mono's SerialPort open the pty.
# Usage: stubs/with-unit.sh COMMAND...   (as root, for unshare and mount)
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
work=$(mktemp -d)
pids=()
cleanup() { kill "${pids[@]}" 2>/dev/null || true; wait 2>/dev/null || true; rm -rf "$work"; }
trap cleanup EXIT

dotnet build "$here/UnitStandIn.vbproj" -nologo -v q -o "$work/standin" >/dev/null
sed 's|^\(\s*\)<dllmap dll="MonoPosixHelper" target=|\1<dllmap dll="MonoPosixHelper" os="!windows"><dllentry dll="libc.so.6" name="set_signal" target="abs"/><dllentry dll="libc.so.6" name="set_attributes" target="abs"/></dllmap>\n&|' \
  /etc/mono/config > "$work/mono-config"
export MONO_CONFIG="$work/mono-config"
export UNIT_FILE="$work/unit.txt"
cp "$here/unit.txt" "$UNIT_FILE"

socat pty,raw,echo=0,link="$work/unit" pty,raw,echo=0,link="$work/program" & pids+=($!)
for _ in $(seq 50); do [ -e "$work/unit" ] && [ -e "$work/program" ] && break; sleep 0.1; done
mono "$work/standin/UnitStandIn.exe" "$work/unit" "$UNIT_FILE" & pids+=($!)

status=0
unshare -m --propagation private bash -c '
  set -e
  dev=$(mktemp -d)
  mount -t tmpfs tmpfs "$dev"
  for f in null zero full random urandom tty ptmx; do touch "$dev/$f"; mount --bind "/dev/$f" "$dev/$f"; done
  for d in pts shm; do mkdir "$dev/$d"; mount --bind "/dev/$d" "$dev/$d"; done
  ln -s /proc/self/fd "$dev/fd"
  ln -s "$1" "$dev/ttyUSB0"
  mount --move "$dev" /dev
  shift
  exec "$@"
' with-unit "$(readlink -f "$work/program")" "$@" || status=$?
exit $status
