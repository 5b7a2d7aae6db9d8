#!/usr/bin/env bash
# Builds every project, then runs every test project's tests under Mono, in a virtual display
# with openbox as window manager (without one no form becomes active and SendKeys reaches nothing).
# Closes with the runners' totals as "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")"
dotnet build SmartSense.slnx || exit 1
export MONO_IOMAP=all
log=$(mktemp)
xvfb-run -a -s "-screen 0 1280x800x24" bash -c '
  openbox & sleep 1
  status=0
  for tests in */tests/bin/Debug/net48/*.Tests.dll; do
    (cd "$(dirname "$tests")" && mono xunit.console.exe "$(basename "$tests")" -noappdomain) || status=1
  done
  exit $status' 2>&1 | tee "$log"
status=${PIPESTATUS[0]}
python3 - "$log" <<'PY'
import re, sys
totals = [tuple(map(int, m)) for m in re.findall(r"Total: (\d+), Errors: (\d+), Failed: (\d+), Skipped: (\d+)", open(sys.argv[1], encoding="utf-8", errors="replace").read())]
total, errors, failed, skipped = (sum(t[i] for t in totals) for i in range(4))
print(f"{total - errors - failed - skipped} passed, {errors + failed} failed")
PY
rm -f "$log"
exit $status
