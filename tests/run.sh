#!/usr/bin/env bash
# Builds KVCalc and its tests (NuGet restores on the way), runs the tests under Mono, in Xvfb
# where there is no display, and ends with the line "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")"
dotnet build KVCalc.Tests.vbproj -nologo -v q || exit 1
x=(); [ -n "${DISPLAY:-}" ] || x=(xvfb-run -a)
out=$(mktemp)
LANG=ru_RU.UTF-8 timeout 900 "${x[@]}" mono bin/Debug/net48/KVCalc.Tests.exe -noColor "$@" 2>&1 | grep -v 'Gtk-WARNING\|fallback .C. locale' | tee "$out"
rc=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\), Not Run: \([0-9]*\).*/\1 \2 \3 \4 \5/p' "$out" |
  awk '{ printf "tests: %d passed, %d failed\n", $1 - $2 - $3 - $4 - $5, $2 + $3 }'
rm -f "$out"
exit "$rc"
