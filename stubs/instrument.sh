#!/usr/bin/env bash
# Stand-in for the polarimeter: a socat pseudo-terminal linked at /dev/ttyUSB0 (or $1); lines typed here reach the program, its commands are shown here.
port=${1:-/dev/ttyUSB0}
exec socat -d "pty,raw,echo=0,link=$port" STDIO
