#!/usr/bin/env bash
# Starts MariaDB (the chip-card database server, on 127.0.0.1) if it is not running, and loads
# 001_MultiPull/src/db_chip.sql when the database db_chip is missing. Needs root (the MariaDB root
# account is reached through its unix socket).
set -euo pipefail
cd "$(dirname "$0")/.."
if ! mysqladmin ping >/dev/null 2>&1; then
  service mariadb start >/dev/null 2>&1 || (mysqld_safe --user=mysql >/dev/null 2>&1 &)
  for _ in $(seq 1 30); do
    mysqladmin ping >/dev/null 2>&1 && break
    sleep 1
  done
fi
if ! mysql -e "USE db_chip" >/dev/null 2>&1; then
  mysql < 001_MultiPull/src/db_chip.sql
fi
mysqladmin ping >/dev/null
