#!/usr/bin/env bash
# Starts MariaDB on this machine (the stand-in for SQL Server) with the settings the program's SQL
# expects, and creates the database, its user and the schema when they are missing.
# Used by .ci/run and by the start command; run as root.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
db=${MESTIMATE_DB:-mestimate}
if ! mysqladmin ping >/dev/null 2>&1; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  [ -d /var/lib/mysql/mysql ] || mariadb-install-db --user=mysql >/dev/null
  (mysqld_safe --sql-mode=NO_BACKSLASH_ESCAPES --character-set-server=utf8mb4 >/dev/null 2>&1 &)
  for _ in $(seq 60); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
fi
mysqladmin ping >/dev/null
if ! mysql -e "USE \`$db\`" 2>/dev/null; then
  mysql -e "CREATE DATABASE \`$db\` CHARACTER SET utf8mb4"
  mysql --default-character-set=utf8mb4 "$db" < "$here/schema.sql"
fi
mysql -e "CREATE USER IF NOT EXISTS 'mestimate'@'localhost' IDENTIFIED BY 'mestimate';
          GRANT ALL ON \`$db\`.* TO 'mestimate'@'localhost';"
