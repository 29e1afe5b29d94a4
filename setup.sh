#!/bin/bash
# Installs what easystock2022 needs on Debian: Mono to run it, unixODBC with SQLite's ODBC driver
# and the Access driver stand-in (stubs/accessodbc), sqlite3 to make the database, and Xvfb for a
# machine with no screen.
set -e
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive
apt-get update -qq
apt-get install -y -qq --no-install-recommends mono-complete unixodbc unixodbc-dev libsqliteodbc \
    sqlite3 gcc libc6-dev xvfb xauth fonts-thai-tlwg > /dev/null
sh stubs/accessodbc/install.sh
