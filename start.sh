#!/usr/bin/env bash
# Starts the program against a local MariaDB.
#   ./start.sh            database + build + conn.txt + run (Xvfb when there is no DISPLAY)
#   ./start.sh --db-only  database only (CI: MariaDB on 127.0.0.1, database, user, schema)
# Settings (environment): MELVITRO_DB (melvitro), MELVITRO_DB_USER (melvitro),
# MELVITRO_DB_PASS (melvitro), MELVITRO_DB_PORT (3306), MELVITRO_HOSTS_PORT (8105: the online hosts'
# stand-in, stubs/hosts, whose own database is <database>_online).
set -e
ROOT="$(cd "$(dirname "$0")" && pwd)"
DB="${MELVITRO_DB:-melvitro}"
DBUSER="${MELVITRO_DB_USER:-melvitro}"
DBPASS="${MELVITRO_DB_PASS:-melvitro}"
DBPORT="${MELVITRO_DB_PORT:-3306}"
HOSTSPORT="${MELVITRO_HOSTS_PORT:-8105}"
SCHEMA="$ROOT/002_MELVITRO/src/sql/schema.sql"
BIN="$ROOT/002_MELVITRO/src/bin/Debug/net48"

# 1. MariaDB on 127.0.0.1 (root through the unix socket). The queries name tables in mixed case
#    (as on Windows), so table names are case-insensitive; this takes effect when the server starts.
if [ -d /etc/mysql/mariadb.conf.d ] && [ ! -f /etc/mysql/mariadb.conf.d/99-melvitro.cnf ]; then
  printf '[mysqld]\nlower_case_table_names = 1\nsql_mode = NO_ENGINE_SUBSTITUTION\nbind-address = 127.0.0.1\n' > /etc/mysql/mariadb.conf.d/99-melvitro.cnf
fi
if ! mysqladmin ping >/dev/null 2>&1; then
  service mariadb start >/dev/null 2>&1 || service mysql start >/dev/null 2>&1 || \
    (mysqld_safe --bind-address=127.0.0.1 --port="$DBPORT" >/dev/null 2>&1 &)
  for i in $(seq 1 30); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
fi
# The queries are written for a lenient server: no strict mode, no ONLY_FULL_GROUP_BY.
mysql -e "SET GLOBAL sql_mode = 'NO_ENGINE_SUBSTITUTION'"

# 2. Database, schema and default rows when the database is absent; user on every start.
if [ -z "$(mysql -N -e "SHOW DATABASES LIKE '$DB'")" ]; then
  mysql -e "CREATE DATABASE \`$DB\` CHARACTER SET utf8mb4 COLLATE utf8mb4_unicode_ci"
  mysql "$DB" < "$SCHEMA"
  echo "database $DB created from $SCHEMA"
fi
# The online hosts' stand-in keeps the online copy in a database of its own.
mysql -e "CREATE DATABASE IF NOT EXISTS \`${DB}_online\` CHARACTER SET utf8mb4 COLLATE utf8mb4_unicode_ci"
for h in localhost 127.0.0.1; do
  mysql -e "CREATE USER IF NOT EXISTS '$DBUSER'@'$h' IDENTIFIED BY '$DBPASS'; ALTER USER '$DBUSER'@'$h' IDENTIFIED BY '$DBPASS'; GRANT ALL ON \`$DB\`.* TO '$DBUSER'@'$h'; GRANT ALL ON \`${DB}_online\`.* TO '$DBUSER'@'$h'"
done
[ "$1" = "--db-only" ] && exit 0

# 3. Build when the exe is missing.
if [ ! -f "$BIN/MELVITRO.exe" ]; then
  (cd "$ROOT/002_MELVITRO/src" && dotnet build -nologo -v q)
fi

# 4. conn.txt beside the exe, the way frmmysql writes it: first line = Raltavik.mahoa.MaHoa(connection
#    string, 935, 5989), i.e. each character c -> c^935 mod 5989, as UTF-16LE, in Base64.
python3 - "$BIN/conn.txt" "Server=127.0.0.1;Port=$DBPORT;Uid=$DBUSER;Pwd=$DBPASS;Database=$DB;CharSet=utf8mb4" <<'PY'
import sys, base64
s = ''.join(chr(pow(ord(c), 935, 5989)) for c in sys.argv[2])
open(sys.argv[1], 'w', newline='').write(base64.b64encode(s.encode('utf-16-le')).decode() + '\r\n')
PY

# The backup runs mysqldump from the program's folder (mariadb-client provides it).
for n in mysqldump mysqldump.exe; do [ -e "$BIN/$n" ] || ln -s "$(command -v mysqldump)" "$BIN/$n"; done

# 5. The stand-in for the online hosts (stubs/hosts) on 127.0.0.1:$HOSTSPORT, its files in hosts/ beside
#    the program, and the program's "hosts" setting pointed at it.
HOSTSBIN="$ROOT/stubs/hosts/bin/Debug/net48"
[ -f "$HOSTSBIN/hosts.exe" ] || (cd "$ROOT/stubs/hosts" && dotnet build -nologo -v q)
(cd "$HOSTSBIN" && nohup mono hosts.exe "$HOSTSPORT" "$BIN/hosts" "Server=127.0.0.1;Port=$DBPORT;Uid=$DBUSER;Pwd=$DBPASS;Database=${DB}_online;CharSet=utf8mb4" >"$BIN/hosts.log" 2>&1 &)
python3 - "$BIN/MELVITRO.exe.config" "http://127.0.0.1:$HOSTSPORT" <<'PY'
import sys, re
s = open(sys.argv[1], encoding='utf-8').read()
open(sys.argv[1], 'w', encoding='utf-8').write(re.sub(r'(<add key="hosts" value=")[^"]*', lambda m: m.group(1) + sys.argv[2], s))
PY

# 6. A display, then the program.
if [ -z "$DISPLAY" ]; then
  Xvfb :99 -screen 0 1366x768x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
fi
cd "$BIN"
MONO_IOMAP=all exec mono MELVITRO.exe
