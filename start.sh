#!/bin/bash
# Startet das Programm: baut es, legt die Datenbank Raltedor_Data/raltedor_DB.sqlite aus
# WindowsApplication1/raltedor_DB.sql an, wenn sie fehlt, und startet Form1 unter Mono
# (ohne DISPLAY unter xvfb-run). Die Schnittstellen-Attrappe stubs/bin/modem_shim.so wird
# geladen, damit SerialPort auch virtuelle Leitungen (socat) öffnet. Das Programm läuft in der
# Kultur, für die es geschrieben ist (de_DE, Komma als Dezimaltrennzeichen), mit fonts.conf.
set -e
cd "$(dirname "$0")"
dotnet build KSQ.sln -v q -nologo > /dev/null
[ -f stubs/bin/modem_shim.so ] || { mkdir -p stubs/bin; gcc -shared -fPIC -o stubs/bin/modem_shim.so stubs/modem_shim.c -ldl; }
mkdir -p Raltedor_Data
[ -f Raltedor_Data/raltedor_DB.sqlite ] || sqlite3 Raltedor_Data/raltedor_DB.sqlite < WindowsApplication1/raltedor_DB.sql
cd Raltedor_Data
export MONO_IOMAP=all LANG=de_DE.UTF-8 FONTCONFIG_FILE=$PWD/../fonts.conf LD_PRELOAD=$PWD/../stubs/bin/modem_shim.so PATH=$PWD/../stubs:$PATH
programm=../WindowsApplication1/bin/Debug/net48/WindowsApplication1.exe
if [ -n "$DISPLAY" ]; then exec mono $programm "$@"; else exec xvfb-run -a -s "-screen 0 1600x1100x24" mono $programm "$@"; fi
