#!/usr/bin/env bash
# Starts the program built by test.sh on the display in $DISPLAY, with the stand-ins in stubs/.
cd "$(dirname "$0")/src/bin/Release/net48" && source ../../../../stubs/path.sh && MONO_IOMAP=all exec mono FSTRU.exe
