#!/usr/bin/env bash
# Builds the program and the stand-ins of stubs/ into out/ and the projects' bin/ folders, with a
# fresh game folder in out/host.
set -e
cd "$(dirname "$0")"
mkdir -p out
gcc -shared -fPIC -o out/uname10.so stubs/uname10.c -ldl
dotnet build -nologo -v q stubs/Fallout4Launcher -o out/launcher
dotnet build -nologo -v q src
rm -rf out/host
stubs/make-host.sh out/host out/launcher/Fallout4Launcher.exe
