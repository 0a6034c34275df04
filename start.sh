#!/usr/bin/env bash
# Builds and starts TorriVel.
set -e
cd "$(dirname "$0")"
dotnet build src/TorriVel.vbproj -nologo -v q
bash desktop.sh mono src/bin/Debug/net48/TorriVel.exe
