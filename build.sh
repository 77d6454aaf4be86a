#!/usr/bin/env bash
# Builds the whole solution, then runs every test assembly under Mono (inside Xvfb where
# there is no display) and ends with the runner's summary: "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")"
dotnet build Enterprise.sln -c Release -nologo -v q -clp:ErrorsOnly -m
tests=$(ls tests/*/bin/Release/*.Tests.dll 2>/dev/null || true)
if [ -z "$tests" ]; then echo "0 passed, 0 failed"; exit 1; fi
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
export MONO_IOMAP=all
# Without a display, each test assembly runs inside an Xvfb server of its own (a window or pointer
# state one assembly leaves behind can loop another's message pump); -noreset keeps it from
# resetting (and refusing connections) each time the last test process leaves.
own_display=""; [ -z "${DISPLAY:-}" ] && own_display=1
start_xvfb() {
  for n in $(seq 90 250); do
    [ -e "/tmp/.X$n-lock" ] && continue
    Xvfb ":$n" -screen 0 1280x1024x24 -nolisten tcp -noreset >/dev/null 2>&1 &
    xvfb=$!; sleep 1
    if kill -0 "$xvfb" 2>/dev/null; then export DISPLAY=":$n"; return; fi
  done
}
trap 'kill "${xvfb:-}" 2>/dev/null || true' EXIT
status=0
rm -rf TestResults && mkdir -p TestResults
# One runner process per test assembly (a screen's timers or threads stay inside its own
# process), each with a time limit.
for t in $tests; do
  name=$(basename "$t" .dll)
  [ -n "$own_display" ] && start_xvfb
  timeout 600 mono "$runner" "$t" -xml "TestResults/$name.xml" -noshadow -parallel none || status=$?
  [ -n "$own_display" ] && { kill "$xvfb" 2>/dev/null || true; wait "$xvfb" 2>/dev/null || true; }
done
python3 - <<'PY'
import glob, xml.etree.ElementTree as E
t = [a for f in glob.glob('TestResults/*.xml') for a in E.parse(f).getroot().findall('assembly')]
p = sum(int(a.get('passed', 0)) for a in t); f = sum(int(a.get('failed', 0)) for a in t)
s = sum(int(a.get('skipped', 0)) for a in t)
print(f"{p} passed, {f} failed" + (f", {s} skipped" if s else ""))
PY
exit $status
