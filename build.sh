#!/usr/bin/env bash
# Builds the solution; with "test", also runs every test project (net48 xunit tests under Mono, with
# a virtual X display for the forms when none is set). A test host silent for 10 minutes is stopped
# and its test named, so a run never waits forever.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build MultiPull.sln -nologo -v q
if [ "${1:-}" = "test" ]; then
  test=(dotnet test MultiPull.sln --no-build -nologo -m:1 --blame-hang-timeout 10m --blame-hang-dump-type none)
  if [ -z "${DISPLAY:-}" ]; then
    xvfb-run -a -s "-screen 0 1280x1024x24" "${test[@]}"
  else
    "${test[@]}"
  fi
fi
