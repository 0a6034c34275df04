#!/usr/bin/env bash
# Builds and starts TorriVel. Its update check is taken by the stand-in update server
# (stubs/UpdateServer), started here as the program's HTTP proxy on this machine, which answers
# with the version given as the first argument: the program's own, 0.3.2, unless one is given.
set -e
cd "$(dirname "$0")"
dotnet build src/TorriVel.vbproj -nologo -v q
dotnet build stubs/UpdateServer -nologo -v q
port=8765
mono stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe "${1:-0.3.2}" $port &
server=$!
trap 'kill $server' EXIT
http_proxy=http://127.0.0.1:$port bash desktop.sh mono src/bin/Debug/net48/TorriVel.exe
