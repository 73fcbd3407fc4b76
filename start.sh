#!/usr/bin/env bash
# Builds the program if needed and starts it (FClé, the start window).
set -e
cd "$(dirname "$0")"
. scripts/session.sh
[ -f src/bin/Debug/net48/Fenlanor.exe ] || dotnet build src/Fenlanor.vbproj
exec mono src/bin/Debug/net48/Fenlanor.exe "$@"
