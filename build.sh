#!/usr/bin/env bash
# Builds the solution; with "test", also runs every test project (net48 xunit tests under Mono, with
# a virtual X display for the forms when none is set).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build MultiPull.sln -nologo -v q
if [ "${1:-}" = "test" ]; then
  if [ -z "${DISPLAY:-}" ]; then
    xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test MultiPull.sln --no-build -nologo
  else
    dotnet test MultiPull.sln --no-build -nologo
  fi
fi
