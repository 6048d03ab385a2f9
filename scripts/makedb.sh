#!/bin/bash
# makedb.sh SQL PREFIX NAME: makes the Firebird database PREFIX\NAME from the script SQL (its first
# line says CREATE DATABASE '@DB@'). The backslash is part of the file name: the program builds
# its paths with "\" and runs without MONO_IOMAP, so Firebird opens them literally.
set -e
sql=$1
db="$(realpath -m "$2")\\$3"
[ "$db" -nt "$sql" ] && exit 0
rm -f "$db"
sed "s|@DB@|${db//\\/\\\\}|" "$sql" | isql-fb -q
