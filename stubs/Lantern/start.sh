#!/bin/sh
# Starts the lantern stand-in on a pseudo-terminal and the program beside it under Xvfb.
# Usage: stubs/Lantern/start.sh [MODEL [TIPO]]   MODEL 7|8|9 is the lantern the stand-in plays (default 9),
# TIPO 7|8|9 the model the program starts for (default MODEL). PUERTO and PANTALLA may be set to
# change the port link (default /dev/ttyS_COM9) and the X display (default :99). BT=1 puts the stand-in's
# Bluetooth module in front of the lantern (README.bt.md); ARGUMENTOS holds more arguments for the program.
set -e
cd "$(dirname "$0")/../.."
RAIZ=$PWD; MODELO=${1:-9}; TIPO=${2:-$MODELO}
PUERTO=${PUERTO:-/dev/ttyS_COM9}; PANTALLA=${PANTALLA:-:99}
mkdir -p stubs/ptyfix/bin
gcc -shared -fPIC -O2 -o stubs/ptyfix/bin/ptyfix.so stubs/ptyfix/ptyfix.c -ldl
dotnet build stubs/Lantern/Lantern.vbproj -nologo -v q -clp:ErrorsOnly
dotnet build src/elnevo.vbproj -nologo -v q -clp:ErrorsOnly
rm -f "$PUERTO"
socat pty,raw,echo=0,link="$PUERTO" EXEC:"mono $RAIZ/stubs/Lantern/bin/Debug/net48/Lantern.exe $MODELO ${BT:+bt}" \
    2>stubs/Lantern/bin/lantern.log &
SOCAT=$!
Xvfb "$PANTALLA" -screen 0 1280x1024x24 >/dev/null 2>&1 &
XVFB=$!
trap 'kill $SOCAT $XVFB 2>/dev/null' EXIT
sleep 1
cd src/bin/Debug/net48
DISPLAY=$PANTALLA MONO_IOMAP=all LD_PRELOAD=$RAIZ/stubs/ptyfix/bin/ptyfix.so mono elnevo.exe TIPO=$TIPO $ARGUMENTOS
