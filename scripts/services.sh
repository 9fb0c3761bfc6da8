#!/usr/bin/env bash
# Sourced by run.sh, test.sh and .ci/run: builds the program and starts what it needs here.
# MariaDB on 127.0.0.1:3306 with src/schema.sql, data in .run/db.
ROOT=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
RUN="$ROOT/.run"
BIN="$ROOT/src/bin/Release/net48"
DB_SOCKET="$RUN/db/sock"
export MONO_IOMAP=all

build_program() {
  dotnet build "$ROOT/src/MAXIMUMProductProgram.vbproj" -c Release -nologo -v q || return 1
  dotnet build "$ROOT/stubs/Device/Device.vbproj" -c Release -nologo -v q || return 1
  # The program's database server setting points at this machine.
  sed -i 's#<value>192\.168\.0\.250</value>#<value>127.0.0.1</value>#' "$BIN/MAXIMUMProductProgram.exe.config"
}

db() { mariadb --socket="$DB_SOCKET" -u root "$@"; }

start_mariadb() {
  mkdir -p "$RUN"
  if ! mariadb-admin --socket="$DB_SOCKET" ping >/dev/null 2>&1; then
    [ -d "$RUN/db/mysql" ] || mariadb-install-db --user=root --datadir="$RUN/db" >"$RUN/db-install.log" 2>&1 || return 1
    mariadbd --user=root --datadir="$RUN/db" --socket="$DB_SOCKET" --port=3306 --bind-address=127.0.0.1 \
      --skip-name-resolve >"$RUN/db.log" 2>&1 &
    for _ in $(seq 60); do mariadb-admin --socket="$DB_SOCKET" ping >/dev/null 2>&1 && break; sleep 0.5; done
  fi
  db <"$ROOT/src/schema.sql" || return 1
  # The program's database account, as its settings (App.config) name it.
  db -e "CREATE USER IF NOT EXISTS 'root'@'127.0.0.1' IDENTIFIED BY '<DB_PASSWORD>';
         GRANT ALL PRIVILEGES ON *.* TO 'root'@'127.0.0.1' WITH GRANT OPTION;"
}

# Mono's SerialPort won't open a pty without this (stubs/ioctl-shim.c).
build_shim() {
  mkdir -p "$RUN"
  [ "$RUN/ioctl-shim.so" -nt "$ROOT/stubs/ioctl-shim.c" ] ||
    gcc -shared -fPIC -o "$RUN/ioctl-shim.so" "$ROOT/stubs/ioctl-shim.c" -ldl || return 1
  export LD_PRELOAD="$RUN/ioctl-shim.so"
}

# CUPS, this machine's print spooler, with the label printers a try needs (no spaces in names).
start_cups() {
  lpstat -r 2>/dev/null | grep -q "is running" || cupsd || return 1
  for _ in $(seq 40); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.25; done
  for printer in ${PRINTERS:-BoxPrinter WarrantyPrinter ProductPrinter}; do
    lpstat -p "$printer" >/dev/null 2>&1 || lpadmin -p "$printer" -v file:///dev/null -E || return 1
  done
}

# An X display for the program's windows, where none is set.
start_display() {
  if [ -z "${DISPLAY:-}" ]; then
    local n=97
    while [ -e "/tmp/.X$n-lock" ]; do n=$((n + 1)); done
    Xvfb ":$n" -screen 0 1920x1080x24 >"$RUN/xvfb.log" 2>&1 &
    export DISPLAY=":$n"
    sleep 1
  fi
}

# The unit's stand-in (stubs/Device) behind a pty pair whose near end looks like a serial port.
start_unit() {
  local port=${UNIT_PORT:-/dev/ttyUSB9}
  rm -f "$port" "$RUN/unit-pty"
  socat pty,raw,echo=0,link="$port" pty,raw,echo=0,link="$RUN/unit-pty" &
  UNIT_PIDS="$!"
  for _ in $(seq 40); do [ -e "$RUN/unit-pty" ] && break; sleep 0.25; done
  mono "$ROOT/stubs/Device/bin/Release/net48/DeviceStandIn.exe" "$RUN/unit-pty" "$@" &
  UNIT_PIDS="$UNIT_PIDS $!"
}
