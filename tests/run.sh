#!/bin/bash
# Builds the program, its stand-ins and the tests, then runs the tests under Xvfb on a registry,
# home and temp folder of the run's own, with the stand-in programs first on PATH.
set -e
cd "$(dirname "$0")/.."
dotnet build stubs/winprog/winprog.vbproj -nologo -v q
dotnet build stubs/sqlserver/sqlserver.vbproj -nologo -v q
dotnet build tests/valreno.Tests/valreno.Tests.vbproj -nologo -v q
RUNNER="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe"
RUNDIR="$(mktemp -d)"
export HOME="$RUNDIR" MONO_REGISTRY_PATH="$RUNDIR/registry" TMPDIR="$RUNDIR" MONO_IOMAP=all
export PATH="$PWD/stubs/winprog/bin/path:$PATH"
xvfb-run -a mono "$RUNNER" tests/valreno.Tests/bin/Debug/valreno.Tests.dll "$@"
