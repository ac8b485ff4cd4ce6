#!/bin/sh
# Builds the program, installs it (once) through the installer stand-in, and starts it under Mono.
# Needs a display; without one, run it as: xvfb-run -a ./start.sh
set -e
cd "$(dirname "$0")"
dotnet build Dorvator.slnx -nologo -v q
BIN=021_DorvatorApplication/src/bin/Debug/net48
export MONO_IOMAP=all
mono stubs/Installer/bin/Debug/net48/Installer.exe 021_DorvatorApplication/install "$BIN"
exec mono "$BIN/DorvatorApplication.exe"
