#!/usr/bin/env bash
# Builds the program and the stand-ins, lays out the update server stand-in's folder and starts it in the
# background on 127.0.0.1:8790. Prints the server's process id once it answers.
set -euo pipefail
cd "$(dirname "$0")/.."
for project in src/LANDARELAudioConverter.vbproj stubs/AudioLib/AudioLib.vbproj stubs/UpdateServer/UpdateServer.vbproj; do
  dotnet build "$project" >&2
done
site=stubs/UpdateServer/bin/Debug/net48
# The audio library is handed out padded to the size the program checks; the new version's installer is the program itself.
cp stubs/AudioLib/bin/Debug/net48/AudioLib.exe "$site/audiolib.landarel"
truncate -s 17653248 "$site/audiolib.landarel"
cp src/bin/Debug/net48/LANDARELAudioConverter.exe "$site/fvbaudiocon.exe"
mono "$site/UpdateServer.exe" 8790 >/dev/null 2>&1 &
server=$!
until (exec 3<>/dev/tcp/127.0.0.1/8790) 2>/dev/null; do sleep 0.2; done
echo "$server"
