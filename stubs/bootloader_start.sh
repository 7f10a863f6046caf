#!/bin/sh
# Starts the bootloader stand-in on a virtual serial cable:
#   socat links /dev/ttyUSB<n> (the program's end, type it into the port box under "Update" on
#   the settings screen) with /tmp/boot<n> (the stand-in's end), and
#   stubs/bootloader/bootloader_stub.exe writes the received image to <output file>.
# The modem-line shim stubs/bin/modem_shim.so is built if missing; ./start.sh loads it.
# Usage: stubs/bootloader_start.sh <n> <output file> [flash size in bytes]
#   e.g. stubs/bootloader_start.sh 30 /tmp/firmware30.bin        (takes any image)
#        stubs/bootloader_start.sh 31 /tmp/firmware31.bin 1024   (NAK past 1024 bytes)
# Stop: kill the PIDs it prints.
set -e
cd "$(dirname "$0")/.."
[ -f stubs/bin/modem_shim.so ] || { mkdir -p stubs/bin; gcc -shared -fPIC -o stubs/bin/modem_shim.so stubs/modem_shim.c -ldl; }
exe=stubs/bootloader/bin/Debug/net48/bootloader_stub.exe
[ -f $exe ] || dotnet build stubs/bootloader/bootloader_stub.vbproj >/dev/null
n=$1
socat pty,raw,echo=0,link=/dev/ttyUSB$n pty,raw,echo=0,link=/tmp/boot$n &
echo "socat /dev/ttyUSB$n <-> /tmp/boot$n: pid $!"
while [ ! -e /tmp/boot$n ]; do sleep 0.1; done
mono $exe /tmp/boot$n "$2" $3 > /tmp/boot$n.log 2>&1 &
echo "bootloader on /tmp/boot$n: pid $! (log /tmp/boot$n.log)"
