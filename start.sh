#!/usr/bin/env bash
# Starts the program as a user would here: on the Windows 10 stand-in, with paths that use "\",
# the game's folder (a fresh host folder made from stubs/) and ProgramFiles holding CharmBarCZ.zip.
set -e
cd "$(dirname "$0")"
./build.sh
app=$PWD/src/bin/Debug/net48
export S1874823776=$PWD/out/host/ ProgramFiles=$app MONO_IOMAP=all
LD_PRELOAD=$PWD/out/uname10.so exec mono "$app/MyGALDAVOCharmBarCustomizer.exe"
