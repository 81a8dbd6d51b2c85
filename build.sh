#!/usr/bin/env bash
# Builds the program, the stand-ins of stubs/ and the tests into out/ and the projects' bin/ folders.
set -e
cd "$(dirname "$0")"
mkdir -p out
gcc -shared -fPIC -o out/uname10.so stubs/uname10.c -ldl
dotnet build -nologo -v q stubs/Fallout4Launcher -o out/launcher
dotnet build -nologo -v q src
