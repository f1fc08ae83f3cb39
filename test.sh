#!/usr/bin/env bash
# Builds and starts the site (run.sh), then runs the tests against it over HTTP.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
"$root/run.sh"
dotnet test "$root/tests/AntenatalNotes.Tests.vbproj" -nologo
