#!/usr/bin/env bash
# Builds the program and starts it under Mono in the run folder, which holds the folders that
# Form1.vb names: config.txt and judge.txt go to input/, result files are read from result1_1/.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src -nologo -v quiet
debug=run/C:/CCStudio_v3.1/MyProjects/Bekesy/Debug
mkdir -p "$debug/input" "$debug/result1_1"
cd run
MONO_IOMAP=all exec mono ../src/bin/Debug/net48/WindowsApplication1.exe
