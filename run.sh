#!/usr/bin/env bash
# Builds MELTARA and serves src/ on http://127.0.0.1:PORT/ (8080 unless given) until stopped:
# fastcgi-mono-server4 behind nginx. OLEDB_DATA_SOURCE names the SQLite file (db/vsdemo.db unless
# set); it is made from db/vsdemo.sql when it is missing.
set -eu
cd "$(dirname "$0")"
PORT=${1:-8080}
export OLEDB_DATA_SOURCE=${OLEDB_DATA_SOURCE:-$PWD/db/vsdemo.db}
dotnet build src/MELTARA.vbproj -nologo -v q
[ -f "$OLEDB_DATA_SOURCE" ] || sqlite3 "$OLEDB_DATA_SOURCE" < db/vsdemo.sql
RUN=$(mktemp -d)
stop() {
    kill $(jobs -p) 2>/dev/null || true
    wait
    rm -rf "$RUN"
}
trap stop EXIT
trap 'exit 0' INT TERM
sed -e "s|@RUN@|$RUN|g" -e "s|@SRC@|$PWD/src|g" -e "s|@PORT@|$PORT|g" -e "s|@USER@|$(id -un)|g" conf/nginx.conf.in > "$RUN/nginx.conf"
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=unix /filename="$RUN/fastcgi.sock" &
nginx -c "$RUN/nginx.conf" -g 'daemon off;' &
echo "MELTARA: http://127.0.0.1:$PORT/LEFT.aspx"
wait -n
