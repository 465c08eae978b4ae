#!/bin/bash
# Builds the site and serves it on 127.0.0.1: PostgreSQL, fastcgi-mono-server4 and nginx. Run as root.
#   ./run.sh start   the site with the sample data, until stopped (Ctrl-C)
#   ./run.sh test    builds and runs all the tests against a new database and the started site, then stops them
set -e
cd "$(dirname "$0")"
ROOT=$PWD
RUN=$ROOT/.run
WEB_PORT=${WEB_PORT:-8080}
FCGI_PORT=${FCGI_PORT:-9000}
PGPORT=$(grep -o 'Port=[0-9]*' src/web.config | cut -d= -f2)
export SITE_URL=http://127.0.0.1:$WEB_PORT SITE_ROOT=$ROOT/src

dpkg -s mono-devel mono-fastcgi-server4 nginx-light postgresql llvm >/dev/null 2>&1 || {
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y mono-devel mono-fastcgi-server4 nginx-light postgresql llvm
}
PG=$(ls -d /usr/lib/postgresql/*/bin | tail -1)

stop() {
    [ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" 2>/dev/null || true
    [ -f "$RUN/nginx.pid" ] && kill "$(cat "$RUN/nginx.pid")" 2>/dev/null || true
    runuser -u postgres -- "$PG/pg_ctl" -D "$RUN/pg" -m fast stop >/dev/null 2>&1 || true
}
[ -d "$RUN" ] && stop
trap stop EXIT
rm -rf "$RUN" && mkdir -p "$RUN/pg" && chown postgres: "$RUN/pg"

dotnet build src/App.vbproj

# the database: a new cluster of this run's own, the role and database of web.config, the schema
runuser -u postgres -- "$PG/initdb" -D "$RUN/pg" -A trust -U postgres >/dev/null
runuser -u postgres -- "$PG/pg_ctl" -D "$RUN/pg" -l "$RUN/pg/log" -w \
    -o "-p $PGPORT -k $RUN/pg -c listen_addresses=127.0.0.1" start >/dev/null
psql -q -h 127.0.0.1 -p "$PGPORT" -U postgres -c "CREATE ROLE cas LOGIN" -c "CREATE DATABASE cas OWNER cas"
psql -q -h 127.0.0.1 -p "$PGPORT" -U cas -d cas -v ON_ERROR_STOP=1 -f src/App_Data/schema.sql
[ "$1" = test ] || psql -q -h 127.0.0.1 -p "$PGPORT" -U cas -d cas -v ON_ERROR_STOP=1 -f src/App_Data/sample.sql

# the site: fastcgi-mono-server4 behind nginx
fastcgi-mono-server4 /applications=/:"$ROOT/src" /socket=tcp:127.0.0.1:$FCGI_PORT >"$RUN/fastcgi.log" 2>&1 &
echo $! >"$RUN/fastcgi.pid"
cat >"$RUN/nginx.conf" <<EOF
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events {}
http {
    access_log off;
    server {
        listen 127.0.0.1:$WEB_PORT;
        root $ROOT/src;
        location ~* ^/(App_Data|bin)/ { return 404; }
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$FCGI_PORT;
        }
    }
}
EOF
nginx -c "$RUN/nginx.conf"
for i in $(seq 60); do
    curl -sf -o /dev/null "$SITE_URL/PatientDetls.aspx" && break
    sleep 1
done

if [ "$1" = test ]; then
    dotnet test tests/App.Tests.vbproj
else
    echo "Site: $SITE_URL/PatientDetls.aspx?MobileNo=0559876543 (one patient), ?MobileNo=0501234567 (several). Ctrl-C stops it."
    wait
fi
