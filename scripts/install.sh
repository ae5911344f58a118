#!/usr/bin/env bash
# Installs what building, testing and running the program needs on a fresh Debian machine.
set -eu
need=""
for p in mono-complete xvfb xauth mariadb-server fonts-dejavu-core imagemagick; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
cd "$(dirname "$0")/.." && dotnet restore EVNEFEN.slnx -v:q
