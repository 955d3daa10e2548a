#!/bin/bash
# Starts the program off Windows: builds it, starts the stand-in serial devices (serial.sh) and
# update server (ftp.sh) when they are not there yet, makes the desktop, then runs it under Mono
# with the pty shim preloaded. Needs a display (xvfb-run -a stubs/start.sh without one).
set -e
cd "$(dirname "$0")/.."
dotnet build src -v q -nologo
stubs/serial.sh
stubs/ftp.sh
mkdir -p "$HOME/Desktop"
export MONO_IOMAP=all
LD_PRELOAD=$PWD/src/bin/Debug/net48/libptyshim.so exec mono src/bin/Debug/net48/君控串口助手.exe
