#!/bin/sh
# Builds the native host stand-ins into this folder (skipped when already up to date): libuser32.so
# (copied beside each exe by stubs/System.Management's project) and libptypreload.so (LD_PRELOAD for
# mono's SerialPort on a pseudo-terminal). Needs gcc.
set -e
cd "$(dirname "$0")"
[ libuser32.so -nt user32.c ] || gcc -shared -fPIC -O2 -Wall -o libuser32.so user32.c
[ libptypreload.so -nt ptypreload.c ] || gcc -shared -fPIC -O2 -Wall -o libptypreload.so ptypreload.c -ldl
