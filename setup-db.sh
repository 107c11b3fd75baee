#!/usr/bin/env bash
# Creates the database pelbetia and its user (as in src/app.config) and loads the schema src/base.sql.
# Run as a MariaDB administrator (root on Debian).
set -euo pipefail
cd "$(dirname "$0")"
mariadb -e "CREATE DATABASE IF NOT EXISTS pelbetia CHARACTER SET utf8mb4;
  CREATE USER IF NOT EXISTS 'pelbetia'@'localhost' IDENTIFIED BY 'pelbetia';
  GRANT ALL ON \`pelbetia%\`.* TO 'pelbetia'@'localhost';"
mariadb pelbetia < src/base.sql
