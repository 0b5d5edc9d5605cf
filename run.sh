#!/usr/bin/env bash
# Builds the program and starts it against the BUC stand-in of stubs/: socat makes a pty pair,
# one end linked as COM1 beside the program, the stand-in on the other. "./run.sh test" runs the
# tests the same way.
set -e
cd "$(dirname "$0")"
if [ "$1" = test ]; then dir=tests; else dir=src; fi
dotnet build $dir -c Release -v q -nologo
dotnet build stubs/BucStandIn.vbproj -c Release -v q -nologo
gcc -shared -fPIC -o stubs/bin/modemlines.so stubs/modemlines.c -ldl
out=$dir/bin/Release/net48
socat pty,raw,echo=0,link=$out/COM1 pty,raw,echo=0,link=$out/BUC & socat=$!
trap 'kill $standin $socat 2>/dev/null' EXIT
while [ ! -e $out/BUC ] || [ ! -e $out/COM1 ]; do sleep 0.1; done
mono stubs/bin/Release/net48/BucStandIn.exe $out/BUC & standin=$!
export LD_PRELOAD=$PWD/stubs/bin/modemlines.so
if [ "$1" = test ]; then
    dotnet test tests -c Release --no-build "${@:2}"
else
    cd $out && mono BUCEP0011.exe
fi
