#!/bin/bash
# Installs what is missing, builds, and runs the tests under Mono with an X server.
# The tests run with HOME set to a fresh folder, so the program's files land beside it.
set -e
cd "$(dirname "$0")/.."
bash scripts/setup.sh
dotnet build tests/ObdeRa.Tests.vbproj
bash stubs/make-trader.sh /srv/obdera/shop
# The FTP stand-in; one started here is stopped when the tests end.
ftp=$(bash stubs/ftp-server.sh)
trap '[ -z "$ftp" ] || kill "$ftp"' EXIT
export DOTNET_CLI_HOME="$HOME" NUGET_PACKAGES="${NUGET_PACKAGES:-$HOME/.nuget/packages}"
home="$(mktemp -d)/home"
mkdir -p "$home"
HOME="$home" xvfb-run -a dotnet test tests/ObdeRa.Tests.vbproj --no-build "$@"
