#!/bin/bash
# Starts the whole site on 127.0.0.1 and stops it all on Ctrl-C / TERM:
#   the SQL Server stand-in (stubs/sqlserver), fastcgi-mono-server4 serving web/ at /facturas,
#   nginx in front of it. Builds first when the build output is missing.
# Environment: HTTP_PORT (8080), FCGI_PORT (9000), SQL_PORT (14330),
#   FACTURAS_RUN (runtime folder: SQLite catalogs, invoice files, registry, logs; default ./run).
set -e
ROOT="$(cd "$(dirname "$0")" && pwd)"
HTTP_PORT="${HTTP_PORT:-8080}"
FCGI_PORT="${FCGI_PORT:-9000}"
SQL_PORT="${SQL_PORT:-14330}"
RUN="${FACTURAS_RUN:-$ROOT/run}"
mkdir -p "$RUN"
RUN="$(cd "$RUN" && pwd)"
WEB="$ROOT/web"

# Build when needed.
if [ ! -f "$WEB/bin/facturas_003_ASP.dll" ] || [ ! -f "$WEB/bin/App_global.asax.compiled" ]; then
    "$ROOT/build.sh"
fi
if [ ! -f "$ROOT/stubs/sqlserver/bin/sqlserver.exe" ]; then
    dotnet build "$ROOT/stubs/sqlserver/sqlserver.vbproj"
fi

# Runtime folder: registry settings (read by Global.asax), data, logs, nginx files.
mkdir -p "$RUN/data" "$RUN/logs" "$RUN/nginx" "$RUN/registry/LocalMachine/software/vellaro/vellaro"
sed "s/@PORT/$SQL_PORT/" "$ROOT/settings/values.xml" > "$RUN/registry/LocalMachine/software/vellaro/vellaro/values.xml"
export MONO_REGISTRY_PATH="$RUN/registry"
export MONO_IOMAP=all

PIDS=()
stop() {
    trap - INT TERM EXIT
    for pid in "${PIDS[@]}"; do kill "$pid" 2>/dev/null || true; done
    wait 2>/dev/null || true
}
trap stop EXIT
trap 'exit 0' INT TERM

wait_port() {
    for i in $(seq 1 100); do
        (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null && return 0
        sleep 0.2
    done
    echo "port $1 did not open; see $RUN/logs" >&2
    return 1
}

# The invoice directories in the database are relative to the working directory: the runtime folder.
cd "$RUN"

mono "$ROOT/stubs/sqlserver/bin/sqlserver.exe" "$SQL_PORT" "$RUN/data" "$ROOT/db" > "$RUN/logs/sqlserver.log" 2>&1 &
PIDS+=($!)
wait_port "$SQL_PORT"

# The e-invoicing stand-in (stubs/facturacion): answers the invoice requests of the catalogs.
mono "$ROOT/stubs/facturacion/bin/facturacion.exe" "127.0.0.1,$SQL_PORT" FACTURAS > "$RUN/logs/facturacion.log" 2>&1 & PIDS+=($!)

fastcgi-mono-server4 "/applications=/facturas:$WEB" "/socket=tcp:127.0.0.1:$FCGI_PORT" > "$RUN/logs/fastcgi.log" 2>&1 &
PIDS+=($!)
wait_port "$FCGI_PORT"

for d in client_body proxy fastcgi uwsgi scgi; do mkdir -p "$RUN/nginx/$d"; done
{
    [ "$(id -u)" = 0 ] && echo "user root;"
    cat <<CONF
worker_processes 1;
daemon off;
pid $RUN/nginx/nginx.pid;
error_log $RUN/logs/nginx-error.log;
events { worker_connections 64; }
http {
    include /etc/nginx/mime.types;
    access_log $RUN/logs/nginx-access.log;
    client_body_temp_path $RUN/nginx/client_body;
    proxy_temp_path $RUN/nginx/proxy;
    fastcgi_temp_path $RUN/nginx/fastcgi;
    uwsgi_temp_path $RUN/nginx/uwsgi;
    scgi_temp_path $RUN/nginx/scgi;
    client_max_body_size 20m;
    charset utf-8;
    server {
        listen 127.0.0.1:$HTTP_PORT;
        location /facturas/ {
            include /etc/nginx/fastcgi_params;
            fastcgi_param PATH_INFO "";
            fastcgi_param SCRIPT_FILENAME $WEB\$fastcgi_script_name;
            fastcgi_pass 127.0.0.1:$FCGI_PORT;
        }
        # The invoice PDFs (DirectorioPDF), which web/factura.htm shows.
        location /FE-PDF/ { alias $RUN/fe/pdf/; }
        # The message window of privivan, another application of the station (stand-in).
        location = /privivan/comunes/mensajes.asp { default_type text/html; alias $ROOT/stubs/privivan/mensajes.htm; }
    }
}
CONF
} > "$RUN/nginx/nginx.conf"
nginx -p "$RUN/nginx/" -c "$RUN/nginx/nginx.conf" -e "$RUN/logs/nginx-error.log" &
PIDS+=($!)
wait_port "$HTTP_PORT"

echo "http://127.0.0.1:$HTTP_PORT/facturas/default.aspx"
echo "(logs in $RUN/logs; Ctrl-C stops all)"
wait
