#!/usr/bin/env bash
# Builds everything, then runs the tests under Mono on the stand-ins, as start.sh runs the program.
set -e
cd "$(dirname "$0")/.."
./build.sh
dotnet build -nologo -v q tests
export HOST_TEMPLATE=$PWD/out/host ProgramFiles=$PWD/src/bin/Debug/net48 MONO_IOMAP=all
# -noshadow: the program looks for its files beside its own assembly.
LD_PRELOAD=$PWD/out/uname10.so mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe \
  tests/bin/Debug/net48/MyGALDAVOCharmBarCustomizer.Tests.dll -noshadow -parallel none "$@"
