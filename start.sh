#!/bin/sh
# Builds the program, installs it (once) through the installer stand-in, starts the shop server
# stand-in and points the program at it, then starts the program under Mono.
# Needs a display; without one, run it as: xvfb-run -a ./start.sh
set -e
cd "$(dirname "$0")"
dotnet build Dorvator.slnx -nologo -v q -clp:ErrorsOnly
BIN=Dorvator.Application/bin/Debug/net48
export MONO_IOMAP=all
mono stubs/Installer/bin/Debug/net48/Installer.exe Dorvator.Application/install "$BIN"
grep -q '^ *<add key="ShopServer"' "$BIN/DorvatorApplication.exe.config" ||
    sed -i 's#<appSettings>#<appSettings>\n    <add key="ShopServer" value="http://127.0.0.1:8088" />#' "$BIN/DorvatorApplication.exe.config"
mono stubs/ShopServer/bin/Debug/net48/ShopServer.exe 8088 > shop.log 2>&1 &
trap 'kill $! 2>/dev/null' EXIT
mono "$BIN/DorvatorApplication.exe"
