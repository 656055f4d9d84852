#!/bin/bash
# Builds the program, the stand-ins (stubs/) and the tests, then runs the tests under Mono with a virtual display.
# The runner is copied beside the tests so that the program finds lng/ and the tables where it looks for them.
# stubs/ptyfix is preloaded so that the tests that talk to the lantern stand-in can open its pseudo-terminal as a port.
set -e
cd "$(dirname "$0")/.."
raiz=$PWD
dotnet build tests/elnevo.Tests.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build stubs/Lantern/Lantern.vbproj -nologo -v q -clp:ErrorsOnly
mkdir -p stubs/ptyfix/bin && gcc -shared -fPIC -O2 -o stubs/ptyfix/bin/ptyfix.so stubs/ptyfix/ptyfix.c -ldl
out=tests/bin/Debug/net48
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/* "$out/"
cd "$out"
# Two linked pseudo-terminals are serial ports for the tests to list and open;
# the tests find their names in PUERTO_PRUEBA (A is the program's end, B the lantern's).
export PUERTO_PRUEBA=/dev/ttyS_COMPRUEBA$$
socat pty,raw,echo=0,link=${PUERTO_PRUEBA}A pty,raw,echo=0,link=${PUERTO_PRUEBA}B &
trap "kill $!" EXIT
sleep 1
export MONO_IOMAP=all
xvfb-run -a -s "-screen 0 1280x1024x24" env LD_PRELOAD="$raiz/stubs/ptyfix/bin/ptyfix.so" mono xunit.console.exe elnevo.Tests.dll -parallel none -noshadow "$@"
