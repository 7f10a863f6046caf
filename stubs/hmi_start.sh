#!/bin/sh
# Starts the stand-in HMI panels (stubs/hmi/hmi_stub.vb) on one virtual serial cable:
#   socat links /dev/ttyUSB<n> (the program's end, pick it in a Display_Com_Port's port list) with
#   /tmp/hmi<n> (the stand-in's end), and stubs/hmi/hmi_stub.exe runs the panels on /tmp/hmi<n>.
# The modem-line shim stubs/bin/modem_shim.so is built if missing; ./start.sh loads it.
# Usage: stubs/hmi_start.sh <n> <address 10..50> [address ...]   e.g. stubs/hmi_start.sh 21 10 11
# Buttons: echo b2 > /tmp/hmi<n>_010.taste; what panel 010 shows: /tmp/hmi<n>_010.txt.
# Stop: kill the PIDs it prints.
set -e
cd "$(dirname "$0")/.."
[ -f stubs/bin/modem_shim.so ] || { mkdir -p stubs/bin; gcc -shared -fPIC -o stubs/bin/modem_shim.so stubs/modem_shim.c -ldl; }
exe=stubs/hmi/bin/Debug/net48/hmi_stub.exe
[ -f $exe ] || dotnet build stubs/hmi/hmi_stub.vbproj >/dev/null
n=$1; shift
socat pty,raw,echo=0,link=/dev/ttyUSB$n pty,raw,echo=0,link=/tmp/hmi$n > /dev/null &
echo "socat /dev/ttyUSB$n <-> /tmp/hmi$n: pid $!"
while [ ! -e /tmp/hmi$n ]; do sleep 0.1; done
mono $exe /tmp/hmi$n "$@" > /tmp/hmi$n.log 2>&1 < /dev/null &
echo "HMI panels $* on /tmp/hmi$n: pid $! (log /tmp/hmi$n.log)"
