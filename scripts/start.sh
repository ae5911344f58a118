#!/usr/bin/env bash
# Starts the program: MariaDB on 127.0.0.1 and the stand-ins for the outside servers first
# (scripts/servers.sh), then EVNEFEN.exe under Mono (under Xvfb where there is no display).
# Builds it first when it has not been built.
set -eu
cd "$(dirname "$0")/.."
bash scripts/db.sh
bash scripts/servers.sh
exe=004_EVNEFEN/src/bin/Debug/net48/EVNEFEN.exe
[ -f "$exe" ] || dotnet build 004_EVNEFEN/src/EVNEFEN.vbproj -nologo -v:q
export MONO_IOMAP=all LANG=en_NZ.UTF-8
cd "$(dirname "$exe")"
if [ -n "${DISPLAY:-}" ]; then exec mono EVNEFEN.exe "$@"
else exec xvfb-run -a -s "-screen 0 1280x1024x24" mono EVNEFEN.exe "$@"; fi
