#!/bin/bash
# Builds the program and its tests, then runs them under Mono on a virtual screen.
set -e
cd "$(dirname "$0")"
dotnet build App.Tests.vbproj -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1920x1080x24" mono "$runner" bin/Debug/net48/App.Tests.dll
