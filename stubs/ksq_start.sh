#!/bin/sh
# Starts stand-in KSQ rectifier units, each on its own virtual serial cable:
#   socat links /dev/ttyUSB<n> (the program's end, pick it in cc_comport's port list) with
#   /tmp/ksq<n> (the stand-in's end), and stubs/ksq/ksq_stub.exe runs the unit on /tmp/ksq<n>.
# The modem-line shim stubs/bin/modem_shim.so is built if missing; run the program with
#   LD_PRELOAD=$PWD/stubs/bin/modem_shim.so  so Mono's SerialPort.Open works on the pty.
# Usage: stubs/ksq_start.sh <n> [serial number] [type number] ...   (repeat the triple per unit)
#   e.g. stubs/ksq_start.sh 7 12345 1210 8 12346 1204
# Stop: kill the PIDs it prints.
set -e
cd "$(dirname "$0")/.."
[ -f stubs/bin/modem_shim.so ] || { mkdir -p stubs/bin; gcc -shared -fPIC -o stubs/bin/modem_shim.so stubs/modem_shim.c -ldl; }
exe=stubs/ksq/bin/Debug/net48/ksq_stub.exe
[ -f $exe ] || dotnet build stubs/ksq/ksq_stub.vbproj >/dev/null
while [ $# -gt 0 ]; do
    n=$1; serial=${2:-1234$1}; typ=${3:-1210}
    shift; [ $# -gt 0 ] && shift; [ $# -gt 0 ] && shift
    socat pty,raw,echo=0,link=/dev/ttyUSB$n pty,raw,echo=0,link=/tmp/ksq$n &
    echo "socat /dev/ttyUSB$n <-> /tmp/ksq$n: pid $!"
    while [ ! -e /tmp/ksq$n ]; do sleep 0.1; done
    mono $exe /tmp/ksq$n $serial $typ > /tmp/ksq$n.log 2>&1 &
    echo "KSQ $typ serial $serial on /tmp/ksq$n: pid $! (log /tmp/ksq$n.log)"
done
