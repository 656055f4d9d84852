#!/bin/bash
# Builds the program, the stand-ins (stubs/) and the tests, then runs the tests under Mono with a virtual display.
# The runner is copied beside the tests so that the program finds lng/ and the tables where it looks for them.
# ptyfix is preloaded so that tests can open the lantern stand-in's pseudo-terminal as a serial port.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/elnevo.Tests.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/Lantern/Lantern.vbproj -nologo -v q -clp:ErrorsOnly
mkdir -p stubs/ptyfix/bin && gcc -shared -fPIC -O2 -o stubs/ptyfix/bin/ptyfix.so stubs/ptyfix/ptyfix.c -ldl
out=tests/bin/Debug/net48
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* "$out/"
fix=$PWD/stubs/ptyfix/bin/ptyfix.so
cd "$out"
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24" env LD_PRELOAD="$fix" mono xunit.console.exe elnevo.Tests.dll -parallel none -noshadow "$@"
