#!/bin/sh
# Stand-in for the GSM remote-control board (a device, not rebuilt): a pseudo-terminal linked
# as a serial port that the program lists, which echoes back every byte it receives and appends
# each one to a record file. Run the program with LD_PRELOAD=stubs/ptyshim.so (built from
# ptyshim.c as the README shows) so that Mono's SerialPort can open the pseudo-terminal.
# Usage: stubs/board.sh [port, default /dev/ttyUSB7] [record, default /tmp/board.rec]
port=${1:-/dev/ttyUSB7}
record=${2:-/tmp/board.rec}
# tee writes the record before the echo (its stderr, sent back to socat through a pipe), so a
# byte that came back is already in the record.
exec socat PTY,link="$port",raw,echo=0 SYSTEM:"tee -a '$record' /dev/stderr 2>&1 >/dev/null",pipes
