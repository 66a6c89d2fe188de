#!/usr/bin/env bash
# Starts or stops the Assessment View site on this machine: PostgreSQL (port 55432, the database
# "cas" with src/Schema.sql loaded when it is missing), fastcgi-mono-server4 with site/ (port 9600)
# and nginx in front of it on http://127.0.0.1:8600/.
#   scripts/site.sh start   builds the project, starts the three servers and prints the page's address
#   scripts/site.sh stop    stops them
# Runs as root (PostgreSQL itself runs as the user postgres). State and logs go to $RUN_DIR.
set -euo pipefail
top=$(cd "$(dirname "$0")/.." && pwd)
RUN_DIR=${RUN_DIR:-/tmp/assessment-view}
PG_BIN=$(ls -d /usr/lib/postgresql/*/bin | sort -V | tail -n 1)
PG_PORT=55432 FCGI_PORT=9600 HTTP_PORT=8600
as_postgres() { runuser -u postgres -- "$@"; }

start() {
  dotnet build "$top/src/App.vbproj" -nologo -v q
  mkdir -p "$RUN_DIR"
  if [ ! -d "$RUN_DIR/pg" ]; then
    install -d -o postgres -g postgres "$RUN_DIR/pg"
    as_postgres "$PG_BIN/initdb" -D "$RUN_DIR/pg" -A trust -U postgres >/dev/null
  fi
  as_postgres "$PG_BIN/pg_ctl" -D "$RUN_DIR/pg" status >/dev/null ||
    as_postgres "$PG_BIN/pg_ctl" -D "$RUN_DIR/pg" -l "$RUN_DIR/pg/server.log" -w \
      -o "-p $PG_PORT -k $RUN_DIR/pg -c listen_addresses=127.0.0.1" start >/dev/null
  if ! psql -h 127.0.0.1 -p $PG_PORT -U postgres -tAc "SELECT 1 FROM pg_database WHERE datname = 'cas'" | grep -q 1; then
    psql -h 127.0.0.1 -p $PG_PORT -U postgres -qc "CREATE DATABASE cas"
    psql -h 127.0.0.1 -p $PG_PORT -U postgres -d cas -q -v ON_ERROR_STOP=1 -f "$top/src/Schema.sql"
  fi

  if [ ! -f "$RUN_DIR/fastcgi.pid" ] || ! kill -0 "$(cat "$RUN_DIR/fastcgi.pid")" 2>/dev/null; then
    nohup fastcgi-mono-server4 /applications=/:"$top/site/" /socket=tcp:127.0.0.1:$FCGI_PORT \
      >"$RUN_DIR/fastcgi.log" 2>&1 &
    echo $! >"$RUN_DIR/fastcgi.pid"
  fi

  cat >"$RUN_DIR/nginx.conf" <<CONF
pid $RUN_DIR/nginx.pid;
error_log $RUN_DIR/nginx-error.log;
events {}
http {
  access_log $RUN_DIR/nginx-access.log;
  include /etc/nginx/mime.types;
  client_body_temp_path $RUN_DIR/nginx-body;
  server {
    listen 127.0.0.1:$HTTP_PORT;
    root $top/site;
    location = / { return 302 /PAssessment/AssessmentSearch.aspx; }
    location /javascript/ { alias /usr/share/javascript/; }
    location / {
      fastcgi_pass 127.0.0.1:$FCGI_PORT;
      include /etc/nginx/fastcgi_params;
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_param PATH_INFO "";
    }
  }
}
CONF
  if [ ! -f "$RUN_DIR/nginx.pid" ] || ! kill -0 "$(cat "$RUN_DIR/nginx.pid")" 2>/dev/null; then
    nginx -c "$RUN_DIR/nginx.conf"
  fi

  # The first request after a start takes several seconds: wait until the page answers.
  for _ in $(seq 1 60); do
    code=$(curl -s -o /dev/null -w '%{http_code}' "http://127.0.0.1:$HTTP_PORT/SignIn.aspx" || true)
    [ "$code" = 200 ] && break
    sleep 1
  done
  echo "Assessment View: http://127.0.0.1:$HTTP_PORT/PAssessment/AssessmentSearch.aspx"
}

stop() {
  [ -f "$RUN_DIR/nginx.pid" ] && nginx -c "$RUN_DIR/nginx.conf" -s stop 2>/dev/null || true
  if [ -f "$RUN_DIR/fastcgi.pid" ]; then
    kill "$(cat "$RUN_DIR/fastcgi.pid")" 2>/dev/null || true
    rm -f "$RUN_DIR/fastcgi.pid"
  fi
  [ -d "$RUN_DIR/pg" ] && as_postgres "$PG_BIN/pg_ctl" -D "$RUN_DIR/pg" -m fast stop >/dev/null 2>&1 || true
}

case "${1:-}" in
  start) start ;;
  stop) stop ;;
  *) echo "usage: $0 start|stop" >&2; exit 2 ;;
esac
