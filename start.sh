#!/usr/bin/env bash
# Builds QUAMENO and starts it under Mono, with the quote server stand-in answering on this machine.
set -e
cd "$(dirname "$0")"
data=${1:-$HOME/QUAMENO.quameno}
quotes=${2:-$PWD/quotes.csv}
dotnet build src/QUAMENO.vbproj -nologo -v q
dotnet build stubs/QuoteServer/QuoteServer.vbproj -nologo -v q
[ -f "$data" ] || sqlite3 "$data" < src/QUAMENO.sql
grep -q 'download.finance.yahoo.com' /etc/hosts || echo '127.0.0.1 download.finance.yahoo.com www.google.com' >> /etc/hosts
mono stubs/QuoteServer/bin/Debug/net48/QuoteServer.exe 80 "$quotes" &
trap 'kill $!' EXIT
export MONO_IOMAP=all
echo "Data file: $data"
mono src/bin/Debug/net48/QUAMENO.exe
