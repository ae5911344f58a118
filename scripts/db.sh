#!/usr/bin/env bash
# Starts MariaDB on 127.0.0.1:3306 (if it is not running) and makes sure the program's
# login exists: user evnefen, password evnefen, with rights on every database.
# InnoDB's strict mode is switched off: the program's widest tables (CentreDetails, made for
# MySQL 5's one-byte latin1) fail its row-size check under utf8mb4 when columns are added.
set -eu
if ! mysqladmin ping --silent 2>/dev/null; then
  mkdir -p /run/mysqld && chown mysql: /run/mysqld
  [ -d /var/lib/mysql/mysql ] || mariadb-install-db --user=mysql --datadir=/var/lib/mysql >/dev/null
  nohup /usr/sbin/mariadbd --user=mysql --datadir=/var/lib/mysql --bind-address=127.0.0.1 >/tmp/mariadbd.log 2>&1 &
  echo $! > /tmp/mariadbd.pid
  for i in $(seq 1 60); do mysqladmin ping --silent 2>/dev/null && break; sleep 1; done
fi
mysql -uroot <<'SQL'
CREATE USER IF NOT EXISTS 'evnefen'@'localhost' IDENTIFIED BY 'evnefen';
CREATE USER IF NOT EXISTS 'evnefen'@'127.0.0.1' IDENTIFIED BY 'evnefen';
GRANT ALL PRIVILEGES ON *.* TO 'evnefen'@'localhost' WITH GRANT OPTION;
GRANT ALL PRIVILEGES ON *.* TO 'evnefen'@'127.0.0.1' WITH GRANT OPTION;
FLUSH PRIVILEGES;
SET GLOBAL innodb_strict_mode = OFF;
SQL
