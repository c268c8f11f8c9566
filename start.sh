#!/usr/bin/env bash
# Installs what is missing, builds, and serves the page on http://127.0.0.1:8080 through
# fastcgi-mono-server4 behind nginx, with its data in PostgreSQL. Can be run again.
# `./start.sh stop` stops the Mono server and nginx that it started.
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD
SITE=$ROOT/src
RUN=$ROOT/.run
PAGE=http://127.0.0.1:8080/Insurance/CompletedProcedureDetailsView.aspx

stop() {
    for name in nginx mono; do
        if [ -f "$RUN/$name.pid" ]; then
            pid=$(cat "$RUN/$name.pid")
            kill "$pid" 2>/dev/null || true
            for _ in $(seq 1 50); do kill -0 "$pid" 2>/dev/null || break; sleep 0.2; done
            rm -f "$RUN/$name.pid"
        fi
    done
}

stop
[ "${1:-}" = stop ] && exit 0

# Debian's packages: Mono with its ASP.NET FastCGI server, nginx, windres for the page's
# literal resource, jQuery and PostgreSQL.
if ! command -v fastcgi-mono-server4 >/dev/null || ! command -v nginx >/dev/null ||
   ! command -v x86_64-w64-mingw32-windres >/dev/null || ! command -v pg_ctlcluster >/dev/null ||
   [ ! -f /usr/share/javascript/jquery/jquery.min.js ]; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q mono-complete mono-fastcgi-server4 nginx \
        binutils-mingw-w64-x86-64 libjs-jquery postgresql
fi

dotnet build "$SITE/App.vbproj" -nologo -v q
mkdir -p "$SITE/Scripts" "$RUN"
cp /usr/share/javascript/jquery/jquery.min.js "$SITE/Scripts/jquery.min.js"

# PostgreSQL: the cluster, the role and database of web.config, and the schema.
read -r PGVER PGCLUSTER _ < <(pg_lsclusters -h | head -n 1)
pg_ctlcluster "$PGVER" "$PGCLUSTER" start 2>/dev/null || true
su postgres -c "psql -qtAc \"SELECT 1 FROM pg_roles WHERE rolname = 'hospital'\"" | grep -q 1 ||
    su postgres -c "psql -qc \"CREATE ROLE hospital LOGIN PASSWORD 'hospital'\""
su postgres -c "psql -qtAc \"SELECT 1 FROM pg_database WHERE datname = 'hospital'\"" | grep -q 1 ||
    su postgres -c "psql -qc 'CREATE DATABASE hospital OWNER hospital'"
PGOPTIONS=--client-min-messages=warning PGPASSWORD=hospital psql -q -h 127.0.0.1 -U hospital -d hospital -v ON_ERROR_STOP=1 -f "$ROOT/database/schema.sql"

# The site: Mono's ASP.NET on a FastCGI socket, nginx in front of it.
setsid nohup fastcgi-mono-server4 /applications=/:"$SITE"/ /socket=tcp:127.0.0.1:9000 \
    > "$RUN/mono.log" 2>&1 < /dev/null &
echo $! > "$RUN/mono.pid"
cat > "$RUN/nginx.conf" <<EOF
worker_processes 1;
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events { worker_connections 64; }
http {
    access_log off;
    server {
        listen 127.0.0.1:8080;
        root $SITE;
        # The query log's print button asks for ../Img/, written for a case-insensitive server.
        location /Img/ { alias $SITE/img/; }
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:9000;
        }
    }
}
EOF
nginx -c "$RUN/nginx.conf"

for _ in $(seq 1 120); do
    code=$(curl -s -o /dev/null -w '%{http_code}' "$PAGE" || true)
    case "$code" in 200|302) echo "Serving $PAGE?Slno=1&Pt_No=...&FromPage=...&IpNo=...&DoCode=...&AdmitDate=..."; exit 0 ;; esac
    sleep 1
done
echo "The page did not answer; see $RUN/mono.log and $RUN/nginx-error.log" >&2
exit 1
