#!/usr/bin/env bash
# Builds everything, runs every test assembly under a virtual display and prints "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")"
dotnet build ATRP.slnx -nologo -v q || exit 1
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
results=$(mktemp -d)
xvfb-run -a mono "$runner" $(ls -d */tests/bin/Debug/net48/*.Tests.dll tests/*/bin/Debug/net48/*.Tests.dll) -noshadow -xml "$results/results.xml" < /dev/null
status=$?
grep -o '<assembly [^>]*>' "$results/results.xml" \
  | sed -E 's/.* passed="([0-9]+)" failed="([0-9]+)".*errors="([0-9]+)".*/\1 \2 \3/' \
  | awk '{ p += $1; f += $2 + $3 } END { printf "%d passed, %d failed\n", p, f }'
rm -rf "$results"
exit $status
