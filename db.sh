#!/usr/bin/env bash
# Starts MariaDB on 127.0.0.1 when it is not running and makes the program's user and databases.
set -euo pipefail
if ! mysqladmin ping >/dev/null 2>&1; then
  (service mariadb start || (mysqld_safe --bind-address=127.0.0.1 >/dev/null 2>&1 &)) >/dev/null 2>&1 || true
  for i in $(seq 1 30); do mysqladmin ping >/dev/null 2>&1 && break; sleep 1; done
fi
mysql -uroot <<SQL
CREATE USER IF NOT EXISTS 'melvitro'@'127.0.0.1' IDENTIFIED BY 'melvitro';
CREATE USER IF NOT EXISTS 'melvitro'@'localhost' IDENTIFIED BY 'melvitro';
GRANT ALL ON *.* TO 'melvitro'@'127.0.0.1';
GRANT ALL ON *.* TO 'melvitro'@'localhost';
CREATE DATABASE IF NOT EXISTS melvitro_test CHARACTER SET utf8mb4;
SQL
