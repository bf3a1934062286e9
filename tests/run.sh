#!/usr/bin/env bash
# Builds the program and its tests and runs them under Mono with xunit's console runner, from the test build
# folder (the program reads data\ there). Needs a display and the update server's stand-in: see the README.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build LANDARELAudioConverter.Tests.vbproj
cd bin/Debug/net48
MONO_IOMAP=all http_proxy=http://127.0.0.1:8790 mono xunit.console.exe LANDARELAudioConverter.Tests.dll
