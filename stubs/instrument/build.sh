#!/bin/bash
# Builds the instrument stand-in and the pseudo-terminal shim into stubs/instrument/bin.
set -e
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$here/bin"
gcc -shared -fPIC -o "$here/bin/ptyshim.so" "$here/ptyshim.c" -ldl
dotnet build "$here/Instrument.vbproj" >/dev/null
