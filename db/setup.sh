#!/usr/bin/env bash
# Prepares the MariaDB on this machine for Express; safe to run again.
# Creates the three databases and the program's login express@127.0.0.1 / express@localhost
# (password "express", as in ActConfig.sql), then loads schema.sql once.
set -e
cd "$(dirname "$0")"
mysql -uroot <<'SQL'
CREATE DATABASE IF NOT EXISTS db_system CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE IF NOT EXISTS db_express CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE IF NOT EXISTS db_cures CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER IF NOT EXISTS 'express'@'127.0.0.1' IDENTIFIED BY 'express';
CREATE USER IF NOT EXISTS 'express'@'localhost' IDENTIFIED BY 'express';
GRANT ALL PRIVILEGES ON db_system.* TO 'express'@'127.0.0.1', 'express'@'localhost';
GRANT ALL PRIVILEGES ON db_express.* TO 'express'@'127.0.0.1', 'express'@'localhost';
GRANT ALL PRIVILEGES ON db_cures.* TO 'express'@'127.0.0.1', 'express'@'localhost';
SQL
if [ -z "$(mysql -uroot -N -e "SHOW TABLES FROM db_system LIKE 'tb_sys_usr'")" ]; then
  mysql -uroot < schema.sql
  echo "schema.sql loaded"
fi
