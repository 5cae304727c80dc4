#!/usr/bin/env bash
# Serves web/ on http://127.0.0.1:8080/ through fastcgi-mono-server4 behind nginx (both in the background,
# their logs and pids in run/); returns once login.aspx answers. Sourced after setup.sh.
RUN="$ROOT/run"
mkdir -p "$RUN/nginx" "$ROOT/web/App_Data"
[ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" 2>/dev/null || true
[ -f "$RUN/nginx.pid" ] && kill "$(cat "$RUN/nginx.pid")" 2>/dev/null || true
sleep 1
cat > "$RUN/nginx.conf" <<CONF
daemon off;
pid $RUN/nginx.pid;
error_log $RUN/nginx-error.log;
events {}
http {
  access_log off;
  client_body_temp_path $RUN/nginx/body;
  fastcgi_temp_path $RUN/nginx/fastcgi;
  proxy_temp_path $RUN/nginx/proxy;
  uwsgi_temp_path $RUN/nginx/uwsgi;
  scgi_temp_path $RUN/nginx/scgi;
  server {
    listen 127.0.0.1:8080;
    location / {
      fastcgi_pass 127.0.0.1:9000;
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME $ROOT/web\$fastcgi_script_name;
    }
  }
}
CONF
MONO_IOMAP=all fastcgi-mono-server4 /applications=/:"$ROOT/web" /socket=tcp:127.0.0.1:9000 >"$RUN/fastcgi.log" 2>&1 &
echo $! > "$RUN/fastcgi.pid"
nginx -c "$RUN/nginx.conf" >"$RUN/nginx.log" 2>&1 &
for i in $(seq 1 120); do
  curl -sf -o /dev/null http://127.0.0.1:8080/login.aspx && break
  sleep 1
done
curl -sf -o /dev/null http://127.0.0.1:8080/login.aspx || { echo "the application did not start: see $RUN/fastcgi.log"; exit 1; }
