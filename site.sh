#!/usr/bin/env bash
# bash site.sh start: installs what is missing, builds, starts PostgreSQL, the Mono FastCGI server and nginx
#                     on 127.0.0.1, and prints the page's URL, leaving the site running.
# bash site.sh test:  the same, then runs the tests against the running site.
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$(pwd)
URL=http://127.0.0.1:8080/NS/PendingMedicineRequisition.aspx
PACKAGES="mono-fastcgi-server4 libmono-system-web-extensions4.0-cil nginx-light postgresql binutils-mingw-w64-x86-64"

install() {
    if ! dpkg -s $PACKAGES >/dev/null 2>&1; then
        apt-get update
        DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $PACKAGES
    fi
    npm ci --no-audit --no-fund
    mkdir -p src/jqueryui/css/cupertino
    cp -r node_modules/jquery-ui-themes/themes/cupertino/images src/jqueryui/css/cupertino/
    cp node_modules/jquery-ui-themes/themes/cupertino/jquery-ui.css src/jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css
    dotnet build src/App.vbproj
}

database() {
    read -r version cluster _ < <(pg_lsclusters --no-header)
    pg_ctlcluster "$version" "$cluster" status >/dev/null || pg_ctlcluster "$version" "$cluster" start
    if [ -z "$(runuser -u postgres -- psql -tAc "SELECT 1 FROM pg_roles WHERE rolname = 'emr'")" ]; then
        runuser -u postgres -- psql -c "CREATE ROLE emr LOGIN PASSWORD 'emr'"
        runuser -u postgres -- psql -c "CREATE DATABASE hospital OWNER emr"
    fi
    PGPASSWORD=emr PGOPTIONS="-c client_min_messages=warning" psql -q -h localhost -U emr -d hospital -f src/App_Data/schema.sql
}

start() {
    install
    database
    for pidfile in host/fastcgi.pid host/nginx.pid; do
        [ -f "$pidfile" ] && kill "$(cat "$pidfile")" 2>/dev/null || true
    done
    sleep 1
    setsid nohup fastcgi-mono-server4 /applications=/:"$ROOT/src/" /socket=tcp:127.0.0.1:9000 \
        > host/fastcgi.log 2>&1 < /dev/null &
    echo $! > host/fastcgi.pid
    nginx -p "$ROOT/host/" -c nginx.conf
    for _ in $(seq 60); do
        curl -sf -o /dev/null "$URL" && break
        sleep 1
    done
    curl -sf -o /dev/null "$URL"
    echo "The site is running: $URL"
}

case "${1:-}" in
    start) start ;;
    test) start; dotnet test tests/PageTests.vbproj ;;
    *) echo "usage: bash site.sh start|test" >&2; exit 2 ;;
esac
