#!/bin/bash
# Starts the SQL Server stand-in on 127.0.0.1:14330 (the port of the cnnServer setting; the
# database db/cytaNia.db is made from db/*.sql on its first start) and then the program, under
# xvfb-run where there is no desktop.
set -e
cd "$(dirname "$0")"
dotnet build stubs/SqlServer -v q -nologo
dotnet build src -v q -nologo
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll 14330 db/cytaNia.db db &
SERVIDOR=$!
trap 'kill $SERVIDOR' EXIT
until (echo > /dev/tcp/127.0.0.1/14330) 2>/dev/null; do sleep 0.5; done
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
  mono src/bin/Debug/net48/cytaNia.exe
else
  xvfb-run -a -s "-screen 0 1366x768x24" mono src/bin/Debug/net48/cytaNia.exe
fi
