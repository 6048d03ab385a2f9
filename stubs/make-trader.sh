#!/bin/bash
# Stand-in for the shops' servers: makes Trader databases from stubs/trader.sql (invented
# sample stock) where ObdeRa looks for them, for a shop whose server name is SERVER:
#   SERVER\Firebird\Firebird_1_5\trader.fdb          every shop (also as Trader.fdb, the name
#                                                    used once a shop group is picked: a shop
#                                                    server's Windows file names ignore case)
#   SERVER\Databases\trader.fdb                      the shop named Test
#   SERVER\Firebird\Firebird_1_5\Trader<group>.fdb   the shop named Headoffice
# The names are taken literally (the program runs without MONO_IOMAP).
set -e
server=${1:-/srv/obdera/shop}
here="$(dirname "$0")"
mkdir -p "$(dirname "$server")"
for name in 'Firebird\Firebird_1_5\trader.fdb' 'Databases\trader.fdb' \
    'Firebird\Firebird_1_5\TraderART.fdb' 'Firebird\Firebird_1_5\TraderOLD.fdb' \
    'Firebird\Firebird_1_5\TraderDMF.fdb' 'Firebird\Firebird_1_5\TraderIHK.fdb'; do
    bash "$here/../scripts/makedb.sh" "$here/trader.sql" "$server" "$name"
done
ln -sfn "$(basename "$server")"'\Firebird\Firebird_1_5\trader.fdb' "$server"'\Firebird\Firebird_1_5\Trader.fdb'
