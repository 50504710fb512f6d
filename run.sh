#!/usr/bin/env bash
# ./run.sh start : builds, starts PostgreSQL with db/schema.sql and the site (nginx + fastcgi-mono-server4) on 127.0.0.1
# ./run.sh test  : installs what is needed, starts all that, loads the test rows and runs the tests
# Settings: PORT (default 8080), FASTCGI_PORT (default 9000)
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD
PORT=${PORT:-8080}
FASTCGI_PORT=${FASTCGI_PORT:-9000}
export PGPASSWORD=labresult PGOPTIONS=--client-min-messages=warning
PSQL="psql -h localhost -U labresult -d labresult -q -v ON_ERROR_STOP=1"

install() {
    local need=""
    for p in mono-fastcgi-server4 libmono-system-web-extensions4.0-cil nginx-light postgresql curl; do
        dpkg -s $p >/dev/null 2>&1 || need="$need $p"
    done
    if [ -n "$need" ]; then
        apt-get update -qq
        DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need
    fi
}

start() {
    dotnet build src/App.vbproj -nologo -v q
    # the sign-in stand-in goes into the site, outside App
    dotnet build stubs/Login.vbproj -nologo -v q -o src/bin
    cp stubs/Login.aspx src/Login.aspx

    local pgver
    pgver=$(ls /usr/lib/postgresql | sort -V | tail -1)
    pg_ctlcluster "$pgver" main start 2>/dev/null || pg_ctlcluster "$pgver" main status >/dev/null
    su postgres -c "psql -tAc \"select 1 from pg_roles where rolname = 'labresult'\"" | grep -q 1 ||
        su postgres -c "psql -qc \"create role labresult login password 'labresult'\""
    su postgres -c "psql -tAc \"select 1 from pg_database where datname = 'labresult'\"" | grep -q 1 ||
        su postgres -c "createdb -O labresult labresult"
    $PSQL -f db/schema.sql

    mkdir -p .run
    # stop a site started before, from this or another checkout
    pkill -f fastcgi-mono-server4 || true
    pkill -f "nginx: master process nginx -p" || true
    sleep 1
    sed -e "s|@PORT@|$PORT|; s|@FASTCGI_PORT@|$FASTCGI_PORT|; s|@ROOT@|$ROOT/src|" nginx.conf > .run/nginx.conf
    nohup fastcgi-mono-server4 --applications=/:"$ROOT/src" --socket=tcp:127.0.0.1:"$FASTCGI_PORT" > .run/fastcgi.log 2>&1 &
    nginx -p "$ROOT/.run" -c nginx.conf
    for i in $(seq 60); do
        curl -sf -o /dev/null "http://127.0.0.1:$PORT/Login.aspx" && break
        sleep 1
    done
    curl -sf -o /dev/null "http://127.0.0.1:$PORT/Login.aspx" || { echo "the site did not start: see .run/" >&2; exit 1; }
    echo "Sign in: http://127.0.0.1:$PORT/Login.aspx"
}

case "${1:-}" in
    start) start ;;
    test)
        install
        start
        $PSQL -f tests/data.sql
        SITE_URL="http://127.0.0.1:$PORT" dotnet test tests/Tests.vbproj
        ;;
    *) echo "usage: $0 start|test" >&2; exit 2 ;;
esac
