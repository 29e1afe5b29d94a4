#!/bin/sh
# Builds the Access ODBC driver stand-in (accessodbc.c) against SQLite's ODBC driver from
# Debian's libsqliteodbc and registers it with unixODBC under the Access driver's name.
set -e
cd "$(dirname "$0")"
SQLITE_ODBC=$(dpkg -L libsqliteodbc | grep '/libsqlite3odbc\.so$' | head -n 1)
SQLITE_DIR=$(dirname "$SQLITE_ODBC")
cc -shared -fPIC -O2 -o libaccessodbc.so accessodbc.c \
    -Wl,--no-as-needed -L"$SQLITE_DIR" -Wl,-rpath,"$SQLITE_DIR" -l:libsqlite3odbc.so -ldl
mkdir -p /usr/local/lib/odbc
cp libaccessodbc.so /usr/local/lib/odbc/
printf '[Microsoft Access Driver (*.mdb, *.accdb)]\nDescription=Access database stand-in on SQLite\nDriver=/usr/local/lib/odbc/libaccessodbc.so\n' > driver.ini
odbcinst -i -d -r < driver.ini > /dev/null
rm -f driver.ini
