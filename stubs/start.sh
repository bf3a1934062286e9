#!/usr/bin/env bash
# Starts the program as its users do, from its build folder, with the update server's and the audio library's
# stand-ins: the ping goes to this machine and http_proxy leads the program's requests to the stand-in server.
set -euo pipefail
cd "$(dirname "$0")/.."
server=$(bash stubs/serve.sh)
trap 'kill $server ${display:-}' EXIT
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :98 >/dev/null 2>&1 &
  display=$!
  export DISPLAY=:98
fi
cd src/bin/Debug/net48
sed -i 's/"PingHost" value="[^"]*"/"PingHost" value="127.0.0.1"/' LANDARELAudioConverter.exe.config
MONO_IOMAP=all http_proxy=http://127.0.0.1:8790 mono LANDARELAudioConverter.exe
