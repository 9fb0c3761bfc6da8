#!/usr/bin/env bash
# Starts the program here: MariaDB with the schema, CUPS with the label printers, the unit's
# stand-in on /dev/ttyUSB9 (its options from DEVICE_ARGS), then the program under Mono on $DISPLAY.
set -e
source "$(dirname "$0")/scripts/services.sh"
build_program
build_shim
start_mariadb
start_cups
start_unit ${DEVICE_ARGS:-}
trap 'kill $UNIT_PIDS 2>/dev/null' EXIT
cd "$BIN"
mono MAXIMUMProductProgram.exe
