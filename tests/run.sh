#!/bin/sh
# Builds the program and its tests, then runs the tests under Mono and Xvfb with the stand-ins
# (stubs/) in a fresh working folder and home, so no saved settings or logs of a person's are
# touched.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
gcc -shared -fPIC -o "$root/stubs/libptyioctl.so" "$root/stubs/ptyioctl.c" -ldl
dotnet build "$root/tests/SerialToXPort.Tests.vbproj" -nologo -v q
work=$(mktemp -d)
cd "$work"
HOME="$work" PATH="$root/stubs:$PATH" MONO_IOMAP=all LD_PRELOAD="$root/stubs/libptyioctl.so" \
  xvfb-run -a mono "$root/tests/bin/Debug/net48/SerialToXPort.Tests.exe"
