#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono on a virtual display. The
# runner works in the tests' output folder, so the folders that Form1.vb names are made there.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests -nologo -v quiet
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
out=tests/bin/Debug/net48
debug=$out/C:/CCStudio_v3.1/MyProjects/Bekesy/Debug
rm -rf "$out/C:"
mkdir -p "$debug/input" "$debug/result1_1"
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
  mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" "$out/Tests.dll"
