#!/usr/bin/env bash
# Starts the program: brings up the database and the SQL Server stand-in (start-db.sh), builds the
# program and runs it under mono (in Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/RaldeLin.vbproj -nologo -v q -clp:ErrorsOnly
./start-db.sh
# the Korean ANSI code page as Encoding.Default, as on the users' Windows (KSNET slips count their columns in its bytes)
export MONO_IOMAP=all LC_CTYPE=ko_KR.EUC-KR
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then exec mono RaldeLin.exe "$@"; else exec xvfb-run -a -s "-screen 0 1280x1024x24" mono RaldeLin.exe "$@"; fi
