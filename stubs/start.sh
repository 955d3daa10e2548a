#!/bin/bash
# Starts the program off Windows: builds it, then runs it under Mono. Needs a display
# (xvfb-run -a stubs/start.sh on a machine without one).
set -e
cd "$(dirname "$0")/.."
dotnet build src -v q -nologo
export MONO_IOMAP=all
exec mono src/bin/Debug/net48/君控串口助手.exe
