#!/bin/bash
# Starts the program as a user would, with the example scanners of stubs/scanners.txt connected
# (set SCANHUB_DEVICES to another file, or to nothing for none).
. "$(dirname "$0")/setup.sh"
export SCANHUB_DEVICES="${SCANHUB_DEVICES-$PWD/stubs/scanners.txt}"
exec mono src/bin/Debug/net48/EasySetXpress.exe
