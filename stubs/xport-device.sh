#!/bin/sh
# Stand-in for the XPort network device: a TCP peer listening on 127.0.0.1 at the given port
# (10001 unless named), for one connection. Choose 127.0.0.1 in the program's IP list and
# press Connect: what is typed here goes to the program and on to the serial port, and what
# the serial port sends shows here.
exec socat TCP-LISTEN:"${1:-10001}",bind=127.0.0.1,reuseaddr STDIO
