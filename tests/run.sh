#!/usr/bin/env bash
# Builds the program and runs its tests: starts MariaDB (port 3306, or VEICULOS_DB_PORT where a
# server of one's own already runs there) and Xvfb where they are not running, makes the test user,
# then `dotnet test`. The tests load db/schema.sql and db/seed.sql themselves.
set -e
cd "$(dirname "$0")/.."
if [ -z "$VEICULOS_DB_PORT" ]; then
  mysqladmin ping >/dev/null 2>&1 || service mariadb start
  mysql -e "CREATE USER IF NOT EXISTS 'veiculos'@'127.0.0.1' IDENTIFIED BY 'veiculos';
            CREATE USER IF NOT EXISTS 'veiculos'@'localhost' IDENTIFIED BY 'veiculos';
            GRANT ALL ON *.* TO 'veiculos'@'127.0.0.1'; GRANT ALL ON *.* TO 'veiculos'@'localhost';"
fi
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:97
  pgrep -f "Xvfb $DISPLAY" >/dev/null || { Xvfb $DISPLAY -screen 0 1280x1024x24 >/dev/null 2>&1 & sleep 2; }
fi
# The program is written for pt-BR (dates day first, decimal comma).
export MONO_IOMAP=all LANG=pt_BR.UTF-8 DOTNET_CLI_UI_LANGUAGE=en
timeout 1800 dotnet test tests/Veiculos.Tests "$@"
