#!/usr/bin/env bash
# The start: installs what is missing, builds, prepares the database and serves http://127.0.0.1:8080/
# until stopped (Ctrl-C).
source "$(dirname "$0")/setup.sh"
source "$ROOT/scripts/serve.sh"
echo "Facturador at http://127.0.0.1:8080/login.aspx (Ctrl-C stops it)"
trap 'kill $(cat "$RUN/fastcgi.pid") $(cat "$RUN/nginx.pid") 2>/dev/null; exit 0' INT TERM
wait
