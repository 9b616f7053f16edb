#!/usr/bin/env bash
# Builds ManageMe, creates its SQLite database from src/Database when it is missing, and starts it.
# On a machine with no display: xvfb-run -a ./start.sh
set -e
cd "$(dirname "$0")"
dotnet build src/ManageMe.vbproj -c Release -v q -nologo >/dev/null
out=src/bin/Release/net48
[ -f "$out/ManageMe.db" ] || sqlite3 "$out/ManageMe.db" < src/Database/ManageMe.sql
cd "$out"
LANG=en_AU.UTF-8 MONO_IOMAP=all exec mono ManageMe.exe "$@"
