#!/bin/sh
# Stands in for installing the Microsoft Access ODBC driver: builds libaccessodbc.so
# (from accessodbc.c, over Debian's SQLite ODBC driver) and writes odbcinst.ini naming it.
# Needs Debian packages gcc unixodbc unixodbc-dev libsqliteodbc.
# Use afterwards with: ODBCSYSINI=<this folder>
set -e
here=$(cd "$(dirname "$0")" && pwd)

real=$(dpkg -L libsqliteodbc 2>/dev/null | grep '/libsqlite3odbc\.so$' | head -n 1)
[ -n "$real" ] || real=$(find /usr/lib /usr/local/lib -name libsqlite3odbc.so 2>/dev/null | head -n 1)
[ -n "$real" ] || { echo "libsqlite3odbc.so not found (apt-get install libsqliteodbc)" >&2; exit 1; }
dir=$(dirname "$real")

gcc -shared -fPIC -O2 -Wall -DREAL_DRIVER="\"$real\"" -o "$here/libaccessodbc.so" \
    "$here/accessodbc.c" -Wl,--no-as-needed "$real" -Wl,-rpath,"$dir" -ldl

# unixODBC takes Driver= as a file path (a relative one would be taken from the
# current directory), so the absolute path is written here.
cat > "$here/odbcinst.ini" <<INI
; Stands in for the Microsoft Access ODBC driver's registration (written by build.sh).
; Found by unixODBC with ODBCSYSINI=$here
[Microsoft Access Driver (*.mdb)]
Description=Access stand-in over the SQLite ODBC driver
Driver=$here/libaccessodbc.so
INI
echo "built $here/libaccessodbc.so over $real"
