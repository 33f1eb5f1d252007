#!/bin/sh
# Stand-in for importdump.bat of the MySQL server folder ("<DB folder>\MySQL Server", unpacked by
# Form_MySQLAdmin's "MySQL (MYSQLPPK) bereitstellen"): reads a dump into the calendar's catalog.
# Arguments as Form_MySQLAdmin passes them: drive, bin folder, mysql, server (settings after ";"
# dropped), user, password, catalog, dump file. The server's own mysql client is used here.
exec mysql -h "${4%%;*}" -u "$5" -p"$6" "$7" < "$(printf '%s' "$8" | tr '\\' '/')"
