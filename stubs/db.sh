#!/bin/sh
# Stand-in for the warehouse database: starts MariaDB when it isn't running and creates the database,
# its user and the tables (schema.sql) when they are missing. Run as root.
mysqladmin ping >/dev/null 2>&1 || service mariadb start >/dev/null || exit 1
mysql < "$(dirname "$0")/schema.sql"
