#!/usr/bin/env bash
# Starts the program: brings up the database and the SQL Server stand-in (start-db.sh), builds the
# program and runs it under mono (in Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/RaldeLin.vbproj -nologo -v q -clp:ErrorsOnly
./start-db.sh
# the Korean ANSI code page as Encoding.Default, as on the users' Windows (KSNET slips count their columns in its bytes)
export MONO_IOMAP=all LC_CTYPE=ko_KR.EUC-KR
# Mono's machine registry, kept beside the settings so the start-up choice (환경설정 > 편리기능 > 윈도우 시작시 자동시작) lasts; it gets
# the start-up key that Windows always has
export MONO_REGISTRY_PATH=${MONO_REGISTRY_PATH:-$HOME/.local/share/RaldeLin/registry}
mkdir -p "$MONO_REGISTRY_PATH/LocalMachine/software/microsoft/windows/currentversion/run"
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then exec mono RaldeLin.exe "$@"; else exec xvfb-run -a -s "-screen 0 1280x1024x24" mono RaldeLin.exe "$@"; fi
