#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, brings up the database (start-db.sh) and runs the
# tests under mono (and Xvfb when there is no display). Ends with the line "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/RaldeLin.Tests.vbproj -nologo -v q -clp:ErrorsOnly
./start-db.sh fresh
trap './start-db.sh stop >/dev/null 2>&1 || true' EXIT
out=tests/bin/Debug/net48
# the runner is run from the output folder, so that Application.StartupPath is the program's folder, with the files
# that ship next to it (skin\, sound\, Background\), and what the program writes there stays in this build
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.{console.exe,console.exe.config,runner.reporters.net452.dll,runner.utility.net452.dll} $out/
runner=$out/xunit.console.exe
# the Korean ANSI code page as Encoding.Default, as on the users' Windows (KSNET slips count their columns in its bytes);
# no X input method for that locale here, so none is asked for (Mono would print "Could not get XIM")
export MONO_IOMAP=all LC_CTYPE=ko_KR.EUC-KR XMODIFIERS=@im=none
# a throw-away home: the program's user settings and Mono's user registry start fresh each run, and so does the
# machine registry, which gets the start-up key that Windows always has (환경설정 reads and writes it)
export HOME=$(mktemp -d) XDG_CONFIG_HOME= XDG_DATA_HOME=
export MONO_REGISTRY_PATH=$HOME/registry
mkdir -p "$MONO_REGISTRY_PATH/LocalMachine/software/microsoft/windows/currentversion/run"
wrap=(); [ -n "${DISPLAY:-}" ] || wrap=(xvfb-run -a -s "-screen 0 1280x1024x24")
rm -f "$out/results.xml"    # a run that dies writes none, and counts as failed
set +e
"${wrap[@]}" mono "$runner" "$out/RaldeLin.Tests.dll" -xml "$out/results.xml" -parallel none -noshadow "$@"
rc=$?
set -e
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    r = ET.parse(sys.argv[1]).getroot()
    t = sum(int(a.get("total", 0)) for a in r.iter("assembly")); f = sum(int(a.get("failed", 0)) + int(a.get("errors", 0)) for a in r.iter("assembly"))
    s = sum(int(a.get("skipped", 0)) for a in r.iter("assembly"))
    print(f"{t - f - s} passed, {f} failed" + (f", {s} skipped" if s else ""))
except Exception as e:
    print("0 passed, 1 failed"); sys.exit(1)
PY
exit $rc
