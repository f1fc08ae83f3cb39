#!/usr/bin/env bash
# Builds and starts the site (run.sh), then runs the tests against it over HTTP.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
"$root/run.sh"
dotnet test "$root/tests/AntenatalNotes.Tests.vbproj" -nologo | tee "$root/.run/test.log"
# The runner's summary as a plain closing line: "tests: N passed, N failed".
grep -E '^(Passed|Failed)!' "$root/.run/test.log" | tail -1 | sed -E 's/.*Failed: +([0-9]+), Passed: +([0-9]+).*/tests: \2 passed, \1 failed/'
