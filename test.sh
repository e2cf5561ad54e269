#!/usr/bin/env bash
# Installs what this machine lacks (Debian), builds lannoNo and its tests, and runs the tests
# under Mono and Xvfb. Prints "N passed, N failed" at the end; exits non-zero on any failure.
set -euo pipefail
cd "$(dirname "$0")"
need=()
for pair in mono:mono-complete xvfb-run:xvfb xauth:xauth sqlite3:sqlite3; do
  command -v "${pair%%:*}" >/dev/null 2>&1 || need+=("${pair#*:}")
done
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi
dotnet build tests/lannoNo.Tests.vbproj -nologo -v q
# The runner is copied beside the tests, so the program's Application.StartupPath (the runner's
# folder) is the test output folder and what the jobs write beside the exe stays there.
cp -r "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/." tests/bin/Debug/net48/
cp tests/app.config tests/bin/Debug/net48/xunit.console.exe.config
runner=tests/bin/Debug/net48/xunit.console.exe
log="$(mktemp)"
set +e
MONO_IOMAP=all LANG=en_IN.UTF-8 xvfb-run -a mono "$runner" tests/bin/Debug/net48/lannoNo.Tests.dll -noshadow -noappdomain -parallel none 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
set -e
summary="$(grep -E 'Total: [0-9]+' "$log" | tail -n 1)"
total="$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")"
errors="$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")"
failed="$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")"
skipped="$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$summary")"
rm -f "$log"
if [ -z "$summary" ]; then echo "0 passed, 1 failed"; exit 1; fi
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
[ "$rc" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$errors" -eq 0 ]
