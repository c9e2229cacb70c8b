#!/usr/bin/env bash
# Starts the program built by test.sh on the display in $DISPLAY.
cd "$(dirname "$0")/src/bin/Release/net48" && MONO_IOMAP=all exec mono FSTRU.exe
