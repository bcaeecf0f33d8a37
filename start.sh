#!/usr/bin/env bash
# Builds and starts the program under the current DISPLAY against the database that src/mysql.ini
# names: starts MariaDB where it is not running, makes the user veiculos, and loads db/schema.sql
# and db/seed.sql when the database veiculos is absent.
set -e
cd "$(dirname "$0")"
mysqladmin ping >/dev/null 2>&1 || service mariadb start
mysql -e "CREATE USER IF NOT EXISTS 'veiculos'@'127.0.0.1' IDENTIFIED BY 'veiculos';
          CREATE USER IF NOT EXISTS 'veiculos'@'localhost' IDENTIFIED BY 'veiculos';
          GRANT ALL ON *.* TO 'veiculos'@'127.0.0.1'; GRANT ALL ON *.* TO 'veiculos'@'localhost';"
mysql -e "USE veiculos" 2>/dev/null || cat db/schema.sql db/seed.sql | mysql
dotnet build src -v q -nologo
MONO_IOMAP=all exec mono src/bin/Debug/net48/Veiculos.exe
