#!/usr/bin/env bash
# Builds the solution; with "test", also runs every test project (the C# and VB xunit tests run under Mono).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build MultiPull.sln -nologo -v q
if [ "${1:-}" = "test" ]; then
  dotnet test MultiPull.sln --no-build -nologo
fi
