#!/bin/bash
# Installs (if missing) and starts MariaDB on 127.0.0.1:3306 with a non-strict sql_mode, then
# (re)creates the database BANCO_BD, user USUARIO_BD / SENHA_BD and loads schema.sql + seed.sql.
# Run as root; safe to run again (a rerun gives a fresh seed).
set -e
export DEBIAN_FRONTEND=noninteractive
cd "$(dirname "$0")"

command -v mariadbd >/dev/null || apt-get install -y mariadb-server || { apt-get update && apt-get install -y mariadb-server; }

if ! mariadb-admin ping --silent &>/dev/null; then
  install -d -o mysql -g mysql /run/mysqld
  [ -d /var/lib/mysql/mysql ] || mariadb-install-db --user=mysql >/dev/null
  setsid mysqld_safe --user=mysql --bind-address=127.0.0.1 --port=3306 --sql-mode=NO_ENGINE_SUBSTITUTION >/dev/null 2>&1 </dev/null &
  for i in $(seq 60); do mariadb-admin ping --silent &>/dev/null && break; sleep 1; done
fi

mariadb <<'SQL'
SET GLOBAL sql_mode = 'NO_ENGINE_SUBSTITUTION';
DROP DATABASE IF EXISTS BANCO_BD;
CREATE DATABASE BANCO_BD CHARACTER SET utf8mb4;
CREATE OR REPLACE USER 'USUARIO_BD'@'localhost' IDENTIFIED VIA mysql_native_password USING PASSWORD('SENHA_BD');
CREATE OR REPLACE USER 'USUARIO_BD'@'127.0.0.1' IDENTIFIED VIA mysql_native_password USING PASSWORD('SENHA_BD');
GRANT ALL ON BANCO_BD.* TO 'USUARIO_BD'@'localhost', 'USUARIO_BD'@'127.0.0.1';
SQL
mariadb --default-character-set=utf8mb4 BANCO_BD < schema.sql
mariadb --default-character-set=utf8mb4 BANCO_BD < seed.sql
