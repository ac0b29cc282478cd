#!/bin/bash
# Builds the site and serves it on http://127.0.0.1:PORT/ through Debian's nginx and
# fastcgi-mono-server4, until stopped.
#   ./start.sh [PORT] [SITE]
# PORT defaults to the setting PORT, else 8080. SITE defaults to src/; the tests serve their own
# copies of it with other settings. The database that SITE/web.config names is created, and its
# schema loaded, where they are missing.
set -e
cd "$(dirname "$0")"
PORT=${1:-${PORT:-8080}}
SITE=$(realpath "${2:-src}")
dotnet build src/App.vbproj -nologo -v q

CONNECTION=$(grep -o 'connectionString="[^"]*"' "$SITE/web.config" | cut -d'"' -f2)
part() { tr ';' '\n' <<< "$CONNECTION" | sed -n "s/^$1=//p"; }
export PGOPTIONS='--client-min-messages=warning' PGHOST=$(part Host) PGPORT=$(part Port) PGUSER=$(part Username) PGPASSWORD=$(part Password)
DATABASE=$(part Database)
psql -d postgres -tAc "SELECT 1 FROM pg_database WHERE datname = '$DATABASE'" | grep -q 1 || createdb "$DATABASE"
psql -q -d "$DATABASE" -f src/App_Data/schema.sql

RUN=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null; rm -rf "$RUN"' EXIT
cat > "$RUN/nginx.conf" <<CONF
daemon off;
user $(id -un);
pid $RUN/nginx.pid;
error_log stderr;
events {}
http {
    access_log off;
    client_body_temp_path $RUN;
    fastcgi_temp_path $RUN;
    server {
        listen 127.0.0.1:$PORT;
        root $SITE;
        location / {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
            fastcgi_pass unix:$RUN/fastcgi.socket;
        }
    }
}
CONF
fastcgi-mono-server4 --applications=/:"$SITE" --socket=unix --filename="$RUN/fastcgi.socket" &
nginx -c "$RUN/nginx.conf" &
echo "Serving $SITE on http://127.0.0.1:$PORT/admin/powershellscripts/resets/add.aspx"
wait -n
