#!/bin/bash
# Starts the instrument stand-in on one end of a pseudo-terminal pair, links the other end as the
# program's serial port COMn in the folder the program starts from, and starts the program there.
# usage: stubs/instrument/run-with-instrument.sh modbus|aux [COMn] [instrument options...]
#   e.g. run-with-instrument.sh modbus COM1 --set 0x000B=0x1A      (an LSX instrument at address 1)
set -e
here=$(cd "$(dirname "$0")" && pwd)
exe=$here/../../002_MelroNex/src/bin/Debug/net48
mode=${1:-modbus}; port=${2:-COM1}; shift 2 || true
"$here/build.sh"
dotnet build "$here/../../002_MelroNex/src/MelroNex.vbproj" >/dev/null
cd "$exe"
socat pty,raw,echo=0,link="$exe/$port" pty,raw,echo=0,link="$exe/$port.instrument" &
socat_pid=$!
sleep 1
mono "$here/bin/Instrument.exe" "$mode" "$exe/$port.instrument" "$@" &
instrument_pid=$!
trap 'kill $instrument_pid $socat_pid 2>/dev/null' EXIT
LD_PRELOAD="$here/bin/ptyshim.so" MONO_IOMAP=all mono MelroNex.exe
