#!/bin/bash
# Builds the program, its stand-ins and the tests, then runs the tests under Mono and Xvfb. Each
# run starts its own SQL Server stand-in on a free loopback port with a fresh database from db/.
set -e
cd "$(dirname "$0")"
dotnet build stubs/SqlServer -v q -nologo
dotnet build tests/cytaNia.Tests -v q -nologo
PAQUETES=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1366x768x24" mono "$PAQUETES/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/cytaNia.Tests/bin/Debug/net48/cytaNia.Tests.dll -noshadow -parallel none "$@"
