#!/bin/bash
# Baut alle Teile und führt die NUnit-Tests unter Mono und Xvfb aus (Exit-Code <> 0 bei Fehlern).
set -e
cd "$(dirname "$0")/.."
dotnet build KSQ.sln
mkdir -p stubs/bin
[ -f stubs/bin/modem_shim.so ] || gcc -shared -fPIC -o stubs/bin/modem_shim.so stubs/modem_shim.c -ldl
export MONO_IOMAP=all LANG=de_DE.UTF-8 FONTCONFIG_FILE=$PWD/fonts.conf LD_PRELOAD=$PWD/stubs/bin/modem_shim.so
xvfb-run -a -s "-screen 0 1600x1100x24" mono ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe tests/bin/Debug/net48/KSQ.Tests.dll --noresult "$@"
