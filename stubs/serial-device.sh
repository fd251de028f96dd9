#!/bin/sh
# Stand-in for the serial device: a socat pty pair. One end is linked as COMn (COM3 unless
# named) in the current folder, where the program opens it by that name; the other end is
# this terminal (or the socat address given second): what is typed there goes to the program,
# and what the program writes to the port shows there. Run the program from the same folder,
# with stubs/libptyioctl.so preloaded (see README).
exec socat pty,raw,echo=0,link="${1:-COM3}" "${2:-STDIO}"
