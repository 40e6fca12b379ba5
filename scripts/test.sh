#!/usr/bin/env bash
# Installs what is missing, builds and starts the site (scripts/start.sh), then runs the tests against it.
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/start.sh
dotnet build tests/Tests.vbproj -nologo -v q
mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Tests.dll -noshadow
