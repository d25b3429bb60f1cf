#!/bin/sh
# Creates the databases and the user named in database.conf and loads db/schema.sql.
# Usage: db/load.sh [conf-file]      (runs the client as: ${MYSQL:-mysql -uroot})
# Databases: <database> (all tables), test (scratch tables, empty), emr, and
# <jinryodir><saup> / <misdir><saup> (the visit databases), each loaded with the same schema.
# The code names the clinic database cs2002 outright in places, so database.conf names it so.
set -e
here=$(cd "$(dirname "$0")" && pwd)
conf=${1:-$here/database.conf}
schema=$here/schema.sql
MYSQL=${MYSQL:-mysql -uroot}

get() { sed -n "s/^[[:space:]]*$1[[:space:]]*=[[:space:]]*//p" "$conf" | tail -n 1 | tr -d '\r'; }
db=$(get database); user=$(get user); pass=$(get password)
jin=$(get jinryodir); mis=$(get misdir); saup=$(get saup)
[ -n "$db" ] && [ -n "$user" ] || { echo "load.sh: database/user missing in $conf" >&2; exit 1; }

dbs="$db"
[ -n "$jin" ] && dbs="$dbs $jin$saup"
[ -n "$mis" ] && dbs="$dbs $mis$saup"
dbs="$dbs emr"

sqlpass=$(printf '%s' "$pass" | sed "s/'/''/g")
{
  for d in $dbs test; do
    echo "CREATE DATABASE IF NOT EXISTS \`$d\` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;"
    echo "ALTER DATABASE \`$d\` CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;"
  done
  for h in localhost 127.0.0.1 %; do
    echo "CREATE USER IF NOT EXISTS '$user'@'$h' IDENTIFIED BY '$sqlpass';"
    echo "ALTER USER '$user'@'$h' IDENTIFIED BY '$sqlpass';"
    for d in $dbs test; do
      echo "GRANT ALL PRIVILEGES ON \`$d\`.* TO '$user'@'$h';"
    done
  done
  echo "FLUSH PRIVILEGES;"
} | $MYSQL

# The code spells a few tables in two cases; on a server with case-sensitive names
# (lower_case_table_names=0, the Linux default) the other spelling is a view onto the table.
lctn=$(echo "SELECT @@lower_case_table_names;" | $MYSQL -N)
for d in $dbs; do
  $MYSQL --default-character-set=utf8mb4 "$d" < "$schema"
  if [ "$lctn" = "0" ]; then
    for pair in Pham:pham phamChart:phamchart UPLOADMST:uploadmst T_HL_EXAM:t_hl_exam eqIntf:eqintf; do
      echo "CREATE OR REPLACE VIEW \`${pair%%:*}\` AS SELECT * FROM \`${pair#*:}\`;"
    done | $MYSQL "$d"
  fi
done
if [ -n "$jin$mis" ]; then
  echo "UPDATE surec SET JinryoDir = '$jin', MisDir = '$mis';" | $MYSQL "$db"
fi
echo "load.sh: loaded $schema into: $dbs (and created test)"
