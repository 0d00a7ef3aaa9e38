#!/bin/bash
# Builds the whole solution and runs every test project under Mono, inside xvfb-run.
# Starts the hosts the tests use first and stops them at the end.
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build BackEnd.slnx -c Release -nologo -v q
PIDS=()
cleanup() { for p in "${PIDS[@]}"; do kill "$p" 2>/dev/null || true; done; }
trap cleanup EXIT
# --- hosts used by the tests (each stand-in is named in the README) ---
# --- end of hosts ---
RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
xvfb-run -a mono "$RUNNER" $(ls tests/*/bin/Release/*.Tests.dll) -parallel none
