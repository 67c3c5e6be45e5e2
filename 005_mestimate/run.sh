#!/usr/bin/env bash
# Starts the program: MariaDB on this machine (schema loaded when missing), a build when the
# sources changed, then mestimate.exe under Mono. Without a screen, run it under `xvfb-run -a`.
set -euo pipefail
cd "$(dirname "$0")/.."
001_MySqlDB/db/start.sh
dotnet build 005_mestimate/src -nologo -v q
cd 005_mestimate/src/bin/Debug/net48
MONO_IOMAP=all exec mono mestimate.exe
