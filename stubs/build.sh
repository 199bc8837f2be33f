#!/bin/sh
# Builds the native stand-ins into stubs/bin: the pty shim and the ControlCAN library, the latter
# also under the Windows name ControlCAN.dll and in the Chuangxin/ZLG folders the boot loader copies from.
set -e
cd "$(dirname "$0")"
mkdir -p bin/Chuangxin bin/ZLG
gcc -shared -fPIC -O2 -o bin/ptyshim.so ptyshim.c -ldl
gcc -shared -fPIC -O2 -o bin/libControlCAN.so ControlCAN.c
for d in bin bin/Chuangxin bin/ZLG; do cp bin/libControlCAN.so $d/ControlCAN.dll; done
