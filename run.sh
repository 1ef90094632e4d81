#!/usr/bin/env bash
# Builds and starts the Search Petty Cash site at http://127.0.0.1:8080/Pharmacy/SearchPhPettyCash.aspx:
# PostgreSQL (standing in for Oracle), Mono's FastCGI server and nginx, each only if not yet running.
#   ./run.sh        build and start
#   ./run.sh stop   stop what the start started
#   ./run.sh test   build, start what is not running, run the tests, stop what this run started
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
state=/tmp/search-petty-cash
pgbin=$(ls -d /usr/lib/postgresql/*/bin | tail -n 1)
pgport=55432

running() { [ -f "$state/$1.pid" ] && kill -0 "$(head -n 1 "$state/$1.pid")" 2>/dev/null; }

build() {
    [ -d "$root/src/node_modules" ] || (cd "$root/src" && npm install --no-audit --no-fund)
    dotnet build "$root/src/App.vbproj" -nologo -v q
    dotnet build "$root/stubs/Stubs.vbproj" -nologo -v q
    cp "$root/stubs/Login.aspx" "$root/src/Login.aspx"
}

start() {
    mkdir -p "$state"
    chown postgres "$state"
    if ! running postgres; then
        local fresh=
        if [ ! -d "$state/pg" ]; then
            su postgres -c "$pgbin/initdb -D $state/pg --auth=trust -U postgres" > "$state/initdb.log"
            fresh=1
        fi
        su postgres -c "$pgbin/pg_ctl -D $state/pg -l $state/pg.log -w -o '-p $pgport -k $state -c listen_addresses=127.0.0.1' start" > /dev/null
        cp "$state/pg/postmaster.pid" "$state/postgres.pid"
        if [ -n "$fresh" ]; then
            psql -q -h 127.0.0.1 -p $pgport -U postgres -v ON_ERROR_STOP=1 \
                -f "$root/src/App_Data/Phpettycash.sql" -f "$root/stubs/oracle-compat.sql"
        fi
        echo postgres >> "$state/started"
    fi
    if ! running fastcgi; then
        (cd "$state" && exec setsid fastcgi-mono-server4 /applications=/:"$root/src/" /socket=tcp:127.0.0.1:9009 \
            > "$state/fastcgi.log" 2>&1 < /dev/null) &
        echo $! > "$state/fastcgi.pid"
        echo fastcgi >> "$state/started"
    fi
    if ! running nginx; then
        nginx -p "$state/" -c "$root/nginx.conf"
        echo nginx >> "$state/started"
    fi
    for _ in $(seq 60); do
        curl -sf -o /dev/null http://127.0.0.1:8080/Login.aspx && break
        sleep 1
    done
    echo http://127.0.0.1:8080/Pharmacy/SearchPhPettyCash.aspx
}

# Stops the services named.
stop() {
    for name in "$@"; do
        running "$name" || continue
        if [ "$name" = postgres ]; then
            su postgres -c "$pgbin/pg_ctl -D $state/pg -m fast -w stop" > /dev/null
        else
            kill "$(cat "$state/$name.pid")"
        fi
        rm -f "$state/$name.pid"
    done
}

case "${1:-start}" in
    start) build; start ;;
    stop) stop nginx fastcgi postgres ;;
    test)
        build
        mkdir -p "$state" && : > "$state/started"
        trap 'stop $(tac "$state/started")' EXIT
        start
        dotnet test "$root/tests/Tests.vbproj" -nologo ;;
esac
