#!/usr/bin/env bash
# Starts (or stops) what NorriFen needs to run: Debian's PostgreSQL 15 on 127.0.0.1:5433 with a
# fresh database "norrifen" (db/schema.sql, then db/sample.sql), and the SQL Server stand-in
# (stubs/SqlServer) on 127.0.0.1:14330, login norrifen/norrifen, database NORRIFEN, handing on
# to that PostgreSQL.
#
#   scripts/services.sh [start] [--no-sample]   start both (already running ones are kept) and
#                                               load a fresh database
#   scripts/services.sh stop                    stop both
#
# It may also be sourced (then pass the arguments to `source` too); it exports
# NORRIFEN_CONNECTION_STRING, the connection string for the program.
# Settings from the environment: NORRIFEN_RUN (run folder, default /tmp/norrifen),
# NORRIFEN_PGDATA (PostgreSQL data folder, default $NORRIFEN_RUN/pgdata).

norrifen_services() {
    local root run pgdata pgbin pgport sqlport action sample arg
    root="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
    run="${NORRIFEN_RUN:-/tmp/norrifen}"
    pgdata="${NORRIFEN_PGDATA:-$run/pgdata}"
    pgbin=/usr/lib/postgresql/15/bin
    pgport=5433
    sqlport=14330
    action=start
    sample=yes
    for arg in "$@"; do
        case "$arg" in
            start|stop) action="$arg" ;;
            --no-sample) sample=no ;;
            *) echo "services.sh: unknown argument '$arg'" >&2; return 2 ;;
        esac
    done
    export NORRIFEN_CONNECTION_STRING="Data Source=127.0.0.1,$sqlport;Initial Catalog=NORRIFEN;User ID=norrifen;Password=norrifen"

    _nf_pg() { (cd / && runuser -u postgres -- "$pgbin/$1" "${@:2}"); }
    _nf_psql() { PGOPTIONS="-c client_min_messages=warning" "$pgbin/psql" -X -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -p "$pgport" -U postgres "$@"; }
    _nf_port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

    if [ "$action" = stop ]; then
        if [ -f "$run/sqlserver.pid" ]; then
            kill "$(cat "$run/sqlserver.pid")" 2>/dev/null
            rm -f "$run/sqlserver.pid"
        fi
        if [ -f "$pgdata/postmaster.pid" ]; then
            _nf_pg pg_ctl -D "$pgdata" -m fast -w stop >/dev/null
        fi
        echo "NorriFen services stopped"
        return 0
    fi

    [ -x "$pgbin/initdb" ] || { echo "services.sh: PostgreSQL 15 is missing (apt-get install postgresql-15)" >&2; return 1; }
    mkdir -p "$run" && chmod 755 "$run"

    # PostgreSQL: own data folder, loopback only, trust authentication.
    if [ ! -f "$pgdata/PG_VERSION" ]; then
        mkdir -p "$pgdata" && chown postgres: "$pgdata" && chmod 700 "$pgdata"
        _nf_pg initdb -D "$pgdata" -U postgres --auth=trust -E UTF8 --locale=C.UTF-8 >"$run/initdb.log" 2>&1 \
            || { cat "$run/initdb.log" >&2; return 1; }
    fi
    if ! _nf_pg pg_ctl -D "$pgdata" status >/dev/null 2>&1; then
        touch "$run/postgresql.log" && chown postgres: "$run/postgresql.log"
        _nf_pg pg_ctl -D "$pgdata" -l "$run/postgresql.log" -w -t 60 \
            -o "-c listen_addresses=127.0.0.1 -p $pgport -k $pgdata" start >/dev/null \
            || { tail -n 20 "$run/postgresql.log" >&2; return 1; }
    fi

    # A fresh database each start.
    _nf_psql -d postgres -c "DROP DATABASE IF EXISTS norrifen WITH (FORCE)" -c "CREATE DATABASE norrifen" || return 1
    _nf_psql -d norrifen -f "$root/db/schema.sql" || return 1
    if [ "$sample" = yes ]; then
        _nf_psql -d norrifen -f "$root/db/sample.sql" || return 1
    fi

    # The SQL Server stand-in.
    if [ -f "$run/sqlserver.pid" ] && kill -0 "$(cat "$run/sqlserver.pid")" 2>/dev/null && _nf_port_open "$sqlport"; then
        echo "NorriFen services running: PostgreSQL 127.0.0.1:$pgport, SQL Server stand-in 127.0.0.1:$sqlport"
        return 0
    fi
    dotnet build "$root/stubs/SqlServer/SqlServer.vbproj" -c Release -nologo -v q >"$run/sqlserver-build.log" 2>&1 \
        || { cat "$run/sqlserver-build.log" >&2; return 1; }
    nohup dotnet "$root/stubs/SqlServer/bin/Release/net10.0/SqlServer.dll" \
        --port "$sqlport" --user norrifen --password norrifen --database NORRIFEN \
        --postgres "Host=127.0.0.1;Port=$pgport;Database=norrifen;Username=postgres;Pooling=false" \
        >"$run/sqlserver.log" 2>&1 </dev/null &
    echo $! >"$run/sqlserver.pid"
    local i
    for i in $(seq 1 100); do
        _nf_port_open "$sqlport" && break
        kill -0 "$(cat "$run/sqlserver.pid")" 2>/dev/null || { cat "$run/sqlserver.log" >&2; return 1; }
        sleep 0.2
    done
    _nf_port_open "$sqlport" || { echo "services.sh: the stand-in does not answer on $sqlport" >&2; return 1; }
    echo "NorriFen services running: PostgreSQL 127.0.0.1:$pgport, SQL Server stand-in 127.0.0.1:$sqlport"
}

if [ "${BASH_SOURCE[0]}" = "$0" ]; then
    norrifen_services "$@"
    exit $?
else
    norrifen_services "$@"
fi
