#!/bin/bash
# Test tool, a stand-in for the real bus device: builds the pty shim and the stand-in, then
# joins ./COM3 (in the CURRENT folder, where the configurator runs; Mono opens port name "COM3"
# relative to it) through socat to the stand-in BusStandIn.exe. Runs until killed.
# Usage:  cd <folder the configurator runs in>
#         /path/to/stubs/start-bus.sh [--code <32 hex digits>] <serial>[=<file.eep>[,<file.eep>...]] ...
# e.g.    stubs/start-bus.sh --code 0123456789ABCDEF0123456789ABCDEF 12345=page0.eep,page1.eep 300
# The arguments go to BusStandIn.exe unchanged (see the header of BusStandIn/BusStandIn.vb).
# Then run the configurator with the LD_PRELOAD line printed below. BUS_PORT=COM1 links ./COM1
# instead, the port the configurator uses when it is started with a project file.
set -e
here=$(cd "$(dirname "$0")" && pwd)

if [ ! -f "$here/libptyshim.so" ] || [ "$here/ptyshim.c" -nt "$here/libptyshim.so" ]; then
    gcc -shared -fPIC -o "$here/libptyshim.so" "$here/ptyshim.c" -ldl
fi
exe=$here/BusStandIn/bin/Debug/net48/BusStandIn.exe
if [ ! -f "$exe" ] || [ "$here/BusStandIn/BusStandIn.vb" -nt "$exe" ] || [ "$here/BusStandIn/BusStandIn.vbproj" -nt "$exe" ]; then
    dotnet build "$here/BusStandIn/BusStandIn.vbproj" -nologo -v q
fi

port=${BUS_PORT:-COM3}
tmp=$(mktemp -d)
device=$tmp/bus-device
socat_pid= ; standin_pid=
cleanup() {
    set +e
    [ -n "$standin_pid" ] && kill "$standin_pid" 2>/dev/null
    [ -n "$socat_pid" ] && kill "$socat_pid" 2>/dev/null
    wait 2>/dev/null
    [ -L "./$port" ] && rm -f "./$port"
    rm -rf "$tmp"
}
trap cleanup EXIT
trap 'exit 130' INT
trap 'exit 143' TERM

[ -L ./$port ] && rm -f ./$port
socat -d -d pty,raw,echo=0,link=./$port pty,raw,echo=0,link="$device" &
socat_pid=$!
for _ in $(seq 50); do
    [ -e ./$port ] && [ -e "$device" ] && break
    sleep 0.1
done
if ! [ -e ./$port ] || ! [ -e "$device" ]; then
    echo "socat did not make ./$port and $device" >&2
    exit 1
fi

echo "bus stand-in: $PWD/$port <-> $device"
echo "run the configurator here with:  LD_PRELOAD=$here/libptyshim.so mono <program>.exe"
mono "$exe" "$device" "$@" &
standin_pid=$!
wait "$standin_pid"
