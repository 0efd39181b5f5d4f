#!/usr/bin/env bash
# Builds the site and serves it on 127.0.0.1: the SQL Server stand-in (stubs/SqlServer) with its
# data, Mono's fastcgi-mono-server4 with the web root RalteLio/, and nginx in front of it.
# Runs in the foreground until stopped (Ctrl+C); every service it started stops with it.
#
#   ./run.sh [--no-build] [--data FILE] [--http PORT] [--fastcgi PORT]
#
# --data defaults to the stand-in's sample data; --http to 8080 and --fastcgi to 9000.
# The stand-in listens on the port that Web.config's connection strings name.
set -euo pipefail
top=$(cd "$(dirname "$0")" && pwd)
webroot="$top/RalteLio"
build=1
data="$top/stubs/SqlServer/SampleData.xml"
http=8080
fastcgi=9000
while [ $# -gt 0 ]; do
  case "$1" in
    --no-build) build=0 ;;
    --data) data=$(realpath "$2"); shift ;;
    --http) http=$2; shift ;;
    --fastcgi) fastcgi=$2; shift ;;
    *) echo "unknown option: $1" >&2; exit 2 ;;
  esac
  shift
done

if [ "$build" = 1 ]; then
  dotnet build "$top/RalteLio.slnx" -nologo -v quiet
fi

run=$(mktemp -d /tmp/raltelio-run.XXXXXX)
# Started as root, nginx's workers run as an unprivileged user and keep large POST bodies here.
chmod 755 "$run"
trap 'kill $(jobs -p) 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM

dotnet "$top/stubs/SqlServer/bin/SqlServer.dll" "$webroot/Web.config" "$data" > "$run/sqlserver.log" 2>&1 &

fastcgi-mono-server4 /applications=/:"$webroot" /socket=tcp:127.0.0.1:"$fastcgi" > "$run/mono.log" 2>&1 &

cat > "$run/nginx.conf" <<EOF
daemon off;
worker_processes 1;
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events { worker_connections 64; }
http {
  access_log off;
  client_body_temp_path $run/body;
  fastcgi_temp_path $run/fastcgi;
  proxy_temp_path $run/proxy;
  uwsgi_temp_path $run/uwsgi;
  scgi_temp_path $run/scgi;
  include /etc/nginx/mime.types;
  server {
    listen 127.0.0.1:$http;
    root $webroot;
    # The pages are UTF-8, which Mono's responses don't name.
    charset utf-8;
    location / {
      fastcgi_pass 127.0.0.1:$fastcgi;
      include /etc/nginx/fastcgi_params;
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_param PATH_INFO "";
    }
  }
}
EOF
nginx -c "$run/nginx.conf" &

echo "RalteLio is served at http://127.0.0.1:$http/ (logs in $run)"
wait
