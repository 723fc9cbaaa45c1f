#!/bin/sh
# Builds and starts the site on 127.0.0.1: PostgreSQL with the schema, the page and the sign-in stand-in
# on Mono's ASP.NET (fastcgi-mono-server4) behind nginx. "./start.sh stop" stops them all.
set -e
cd "$(dirname "$0")"
root=$PWD run=$PWD/run port=8080 fastcgi=127.0.0.1:9001
pgbin=/usr/lib/postgresql/15/bin db=$run/db
# As root, PostgreSQL runs as the user postgres and nginx's workers as nobody, who may not enter the checkout:
# the one database lives in the postgres user's home, and the workers run as root.
[ "$(id -u)" = 0 ] && db=/var/lib/postgresql/requisition-status workers="user root;"
as_postgres() { if [ "$(id -u)" = 0 ]; then (cd / && runuser -u postgres -- "$@"); else "$@"; fi; }
stop_fastcgi() {
  [ -f run/fastcgi.pid ] || return 0
  pid=$(cat run/fastcgi.pid)
  while kill "$pid" 2>/dev/null; do sleep 0.2; done
  rm -f run/fastcgi.pid
}

if [ "$1" = stop ]; then
  [ -f run/nginx.pid ] && nginx -e "$run/nginx-error.log" -c "$run/nginx.conf" -s stop || true
  stop_fastcgi
  as_postgres $pgbin/pg_ctl -D "$db" -m fast stop >/dev/null 2>&1 || true
  exit 0
fi

dotnet build src/App.vbproj -v:q -nologo
dotnet build stubs/SignIn.vbproj -v:q -nologo
[ -d node_modules/jquery ] || npm ci --no-audit --no-fund
mkdir -p run

if [ ! -d "$db" ]; then
  as_postgres $pgbin/initdb -A trust -U postgres -D "$db" >/dev/null
  fresh=1
fi
as_postgres $pgbin/pg_ctl -D "$db" status >/dev/null 2>&1 ||
  as_postgres $pgbin/pg_ctl -D "$db" -l "$db/server.log" -w -o "-p 5433 -k /tmp -c listen_addresses=127.0.0.1" start >/dev/null
if [ -n "$fresh" ]; then
  createdb -h 127.0.0.1 -p 5433 -U postgres indent
  psql -q -h 127.0.0.1 -p 5433 -U postgres -d indent -v ON_ERROR_STOP=1 -f src/App_Data/Schema.sql
fi

stop_fastcgi
fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:$fastcgi >run/fastcgi.log 2>&1 &
echo $! >run/fastcgi.pid

cat >run/nginx.conf <<EOF
$workers
pid $run/nginx.pid;
events {}
http {
  include /etc/nginx/mime.types;
  access_log off;
  client_body_temp_path $run/nginx-body;
  fastcgi_temp_path $run/nginx-fastcgi;
  server {
    listen 127.0.0.1:$port;
    root $root/src;
    location / { return 404; }
    location ~ \.(aspx|axd)\$ {
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_pass $fastcgi;
    }
    location /js/ {}
    location = /js/jquery-1.8.2.min.js { alias $root/node_modules/jquery/tmp/jquery.js; }
    location = /jqueryui/js/jquery-ui-1.10.0.custom.min.js { alias /usr/share/javascript/jquery-ui/jquery-ui.min.js; }
    location = /jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css { alias /usr/share/javascript/jquery-ui-themes/cupertino/jquery-ui.min.css; }
    location /jqueryui/css/cupertino/images/ { alias /usr/share/javascript/jquery-ui-themes/cupertino/images/; }
  }
}
EOF
if [ -f run/nginx.pid ]; then
  nginx -e "$run/nginx-error.log" -c "$run/nginx.conf" -s reload
else
  nginx -e "$run/nginx-error.log" -c "$run/nginx.conf"
fi

# The first request waits for Mono to load the site.
i=0
until curl -sf -o /dev/null "http://127.0.0.1:$port/SignIn.axd"; do
  i=$((i + 1)); [ $i -lt 60 ] || { echo "The site does not answer: see run/fastcgi.log." >&2; exit 1; }
  sleep 1
done
echo "Open http://127.0.0.1:$port/Indent/StoreRequisitionDetails.aspx?ReqNo=<a requisition's docno>"
