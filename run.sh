#!/usr/bin/env bash
# bash run.sh start  installs what is missing, builds, and serves the site on http://127.0.0.1:8080
# bash run.sh test   the same on a database made anew from db/, runs all tests, then stops what it started
# bash run.sh stop   stops the site
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD
RUN=$ROOT/.run
SITE=http://127.0.0.1:8080

install() {
    local missing=()
    for package in mono-devel mono-fastcgi-server4 nginx postgresql; do
        dpkg -s "$package" >/dev/null 2>&1 || missing+=("$package")
    done
    if [ ${#missing[@]} -gt 0 ]; then
        apt-get update -qq
        DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${missing[@]}" >/dev/null
    fi
}

build() {
    dotnet build src/App.vbproj -nologo -v q
    dotnet build stubs/SignIn.vbproj -nologo -v q
}

# Starts PostgreSQL; with "fresh", or where there is none yet, makes the emr database anew from db/.
database() {
    local cluster
    cluster=$(ls /etc/postgresql)
    pg_ctlcluster "$cluster" main status >/dev/null 2>&1 || { pg_ctlcluster "$cluster" main start; touch "$RUN/postgres-started"; }
    sql() { su postgres -c "psql -q -v ON_ERROR_STOP=1 -c \"$1\"" >/dev/null; }
    if [ "${1:-}" = fresh ] || ! su postgres -c "psql -lqt" | cut -d'|' -f1 | grep -qw emr; then
        sql "DROP DATABASE IF EXISTS emr WITH (FORCE)"
        sql "DROP ROLE IF EXISTS emr"
        sql "CREATE ROLE emr LOGIN PASSWORD 'emr'"
        sql "CREATE DATABASE emr OWNER emr"
        cat db/schema.sql db/seed.sql | PGPASSWORD=emr psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U emr -d emr >/dev/null
    fi
}

serve() {
    cat >"$RUN/nginx.conf" <<CONF
user root;
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events {}
http {
    access_log off;
    client_body_temp_path $RUN/nginx-body;
    fastcgi_temp_path $RUN/nginx-fastcgi;
    server {
        listen 127.0.0.1:8080;
        root $ROOT;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_param PATH_INFO "";
            fastcgi_pass 127.0.0.1:9000;
        }
    }
}
CONF
    setsid fastcgi-mono-server4 /applications=/:"$ROOT" /socket=tcp:127.0.0.1:9000 >"$RUN/fastcgi.log" 2>&1 &
    echo $! >"$RUN/fastcgi.pid"
    nginx -c "$RUN/nginx.conf"
    for _ in $(seq 60); do
        curl -sf -o /dev/null "$SITE/EMR/MedicineDefault.aspx" && return 0
        sleep 1
    done
    echo "the site did not answer; see $RUN/fastcgi.log" >&2
    return 1
}

stop() {
    [ -f "$RUN/nginx.pid" ] && nginx -c "$RUN/nginx.conf" -s stop 2>/dev/null || true
    [ -f "$RUN/fastcgi.pid" ] && kill -- -"$(cat "$RUN/fastcgi.pid")" 2>/dev/null || true
    rm -f "$RUN/nginx.pid" "$RUN/fastcgi.pid"
}

mkdir -p "$RUN"
case "${1:-}" in
    start)
        install; build; stop; database; serve
        echo "serving $SITE/EMR/MedicineDefault.aspx"
        ;;
    test)
        rm -f "$RUN/postgres-started"
        install; build; stop; database fresh
        trap 'stop; [ -f "$RUN/postgres-started" ] && pg_ctlcluster "$(ls /etc/postgresql)" main stop' EXIT
        serve
        SITE_URL=$SITE dotnet test tests/MedicineDefault.Tests.vbproj -nologo
        ;;
    stop)
        stop
        ;;
    *)
        echo "usage: bash run.sh start|test|stop" >&2
        exit 2
        ;;
esac
