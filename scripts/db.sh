# Sourced by the other scripts: db_start starts a MariaDB server of Permisos' own in a new folder,
# on 127.0.0.1 at PERMISOS_DB_PORT (3307 unless set), loads the schemas into the main database
# "gestion" and sets the settings that the program reads; it is stopped and removed on exit.
# Run as root, as on these machines.
db_start() {
  export PERMISOS_DB_SERVER=127.0.0.1 PERMISOS_DB_PORT="${PERMISOS_DB_PORT:-3307}"
  export PERMISOS_DB_USER=permisos PERMISOS_DB_PASSWORD=permisos
  export PERMISOS_CONEXION="Provider=MariaDB;Data Source=gestion"
  DB_DIR=$(mktemp -d /tmp/permisos-db.XXXXXX)
  chown mysql:mysql "$DB_DIR"
  chmod 755 "$DB_DIR"
  mariadb-install-db --user=mysql --datadir="$DB_DIR/data" >"$DB_DIR/install.log" 2>&1
  mariadbd --user=mysql --datadir="$DB_DIR/data" --socket="$DB_DIR/sock" --pid-file="$DB_DIR/pid" \
    --port="$PERMISOS_DB_PORT" --bind-address=127.0.0.1 >"$DB_DIR/server.log" 2>&1 &
  DB_PID=$!
  trap db_stop EXIT
  for _ in $(seq 60); do
    mariadb-admin --socket="$DB_DIR/sock" ping >/dev/null 2>&1 && break
    sleep 0.5
  done
  db_sql -e "CREATE DATABASE gestion;
    CREATE USER permisos@'127.0.0.1' IDENTIFIED BY 'permisos';
    GRANT ALL ON *.* TO permisos@'127.0.0.1';"
  db_sql gestion < src/Datos/schema.sql
  db_sql gestion < stubs/schema.sql
}

# Runs the mariadb client as the server's root, for example: db_sql gestion < file.sql
db_sql() {
  mariadb --socket="$DB_DIR/sock" -u root "$@"
}

db_stop() {
  kill "$DB_PID" 2>/dev/null && wait "$DB_PID" 2>/dev/null
  rm -rf "$DB_DIR"
}

# Loads the sample terminal's rows and runs a program of the project with Mono on $DISPLAY, or under
# Xvfb where there is none.
run_sample() {
  db_sql gestion < src/Datos/ejemplo.sql
  db_sql gestion < stubs/ejemplo.sql
  export MONO_IOMAP=all
  if [ -n "${DISPLAY:-}" ]; then
    mono "$1"
  else
    xvfb-run -a -s "-screen 0 1024x768x24" mono "$1"
  fi
}
