#!/usr/bin/env bash
# Starts the program here: MariaDB with the schema, then the program under Mono on $DISPLAY.
set -e
source "$(dirname "$0")/scripts/services.sh"
build_program
start_mariadb
cd "$BIN"
exec mono MAXIMUMProductProgram.exe
