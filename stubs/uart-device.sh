#!/bin/sh
# Stand-in for a phone on a serial port (its UART), not part of the program.
# Makes a pseudo-terminal with socat whose device end is linked at a /dev/ttyUSB* name, so the
# program's COM Port list shows it, and sends what this script reads on its standard input to
# that port, as a phone's UART sends its log. Type lines, or pipe a log file in.
# Usage: stubs/uart-device.sh [/dev/ttyUSB9]
# Mono needs stubs/ptyfix.so preloaded to open a pseudo-terminal (see README).
exec socat -u STDIN "pty,raw,echo=0,link=${1:-/dev/ttyUSB9}"
