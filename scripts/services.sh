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
  # mySQLModule's account, as it is written there.
  db -e "CREATE USER IF NOT EXISTS 'root'@'127.0.0.1' IDENTIFIED BY '<DB_PASSWORD>';
         GRANT ALL PRIVILEGES ON *.* TO 'root'@'127.0.0.1' WITH GRANT OPTION;"
}
