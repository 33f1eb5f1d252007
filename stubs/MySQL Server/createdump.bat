#!/bin/sh
# Stand-in for createdump.bat of the MySQL server folder ("<DB folder>\MySQL Server", unpacked by
# Form_MySQLAdmin's "MySQL (MYSQLPPK) bereitstellen"): dumps the calendar's catalog with mysqldump.
# Arguments as Form_MySQLAdmin passes them: drive, bin folder, mysqldump, server (settings after
# ";" dropped), user, password, catalog, target file. The server's own mysqldump is used here.
exec mysqldump -h "${4%%;*}" -u "$5" -p"$6" "$7" --result-file="$(printf '%s' "$8" | tr '\\' '/')"
