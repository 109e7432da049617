#!/usr/bin/env bash
# Starts the stand-in SpiraTest and Mantis servers (stubs/Servers, built first) on 127.0.0.1:
# Mono's FastCGI server runs the web root, nginx in front of it on PORT (default 8080).
#   SpiraTest base URL: http://127.0.0.1:PORT      Mantis base URL: http://127.0.0.1:PORT/mantis
# Their state is spira.xml and mantis.xml in DATA_FOLDER; pids, logs and temp files go to
# DATA_FOLDER/run. Stop them with stop-servers.sh DATA_FOLDER.
# Usage: start-servers.sh DATA_FOLDER [PORT]
set -eu
web=$(cd "$(dirname "$0")/Servers/web" && pwd)
data=$(cd "$1" && pwd)
port=${2:-8080}
run=$data/run
mkdir -p "$run/tmp"
export STUB_DATA=$data TMPDIR=$run/tmp MONO_IOMAP=all
fastcgi-mono-server4 --applications=/:"$web" --socket=tcp:127.0.0.1:$((port + 1)) >"$run/fastcgi.log" 2>&1 &
echo $! >"$run/fastcgi.pid"
cat >"$run/nginx.conf" <<CONF
daemon off;
master_process off;
pid $run/nginx.pid;
error_log $run/nginx-error.log;
events { }
http {
  access_log $run/nginx-access.log;
  client_body_temp_path $run/tmp;
  fastcgi_temp_path $run/tmp;
  server {
    listen 127.0.0.1:$port;
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      root $web;
      fastcgi_pass 127.0.0.1:$((port + 1));
    }
  }
}
CONF
nginx -c "$run/nginx.conf" -p "$run" >>"$run/nginx-error.log" 2>&1 &
for _ in $(seq 60); do
  if curl -sf -o /dev/null "http://127.0.0.1:$port/Services/v2_2/ImportExport.asmx?wsdl"; then exit 0; fi
  sleep 1
done
echo "The stand-in servers did not answer on port $port; see $run." >&2
exit 1
