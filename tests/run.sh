#!/bin/bash
# Baut alle Teile und führt die NUnit-Tests unter Mono und Xvfb aus (Exit-Code <> 0 bei Fehlern).
set -e
cd "$(dirname "$0")/.."
dotnet build KSQ.sln
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1400x1000x24" mono ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe tests/bin/Debug/net48/KSQ.Tests.dll --noresult "$@"
