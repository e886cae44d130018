#!/usr/bin/env bash
# Installs what is missing, builds, creates the database when missing and serves the site at
# http://127.0.0.1:8080/ through the web host stand-in (nginx in front of fastcgi-mono-server4).
# Without arguments it keeps the site running in the foreground; with a command
# (./start.sh dotnet test tests, as ./test.sh does) it runs it while the site is up, then stops.
set -euo pipefail
cd "$(dirname "$0")"
root=$PWD
run=$root/.run

packages="mono-devel mono-fastcgi-server4 nginx-light sqlite3 llvm curl ${EXTRA_PACKAGES:-}"
missing=$(for package in $packages; do dpkg -s "$package" >/dev/null 2>&1 || echo "$package"; done)
if [ -n "$missing" ]; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y $missing
fi

dotnet build src/App.vbproj
if [ ! -f src/App_Data/database.db ]; then
    sqlite3 src/App_Data/database.db < src/App_Data/schema.sql
    sqlite3 src/App_Data/database.db < stubs/seed.sql
fi

mkdir -p "$run"
sed -e "s|@ROOT@|$root|g" -e "s|@RUN@|$run|g" stubs/nginx.conf > "$run/nginx.conf"
rm -f "$run/fastcgi.sock"
MONO_IOMAP=all fastcgi-mono-server4 /applications=/:"$root/src/" /socket=unix:"$run/fastcgi.sock" > "$run/fastcgi.log" 2>&1 &
fastcgi=$!
nginx -c "$run/nginx.conf"
trap 'nginx -c "$run/nginx.conf" -s stop; kill $fastcgi' EXIT

for _ in $(seq 120); do
    curl -sf -o /dev/null -u user:user http://127.0.0.1:8080/error/nonsecurityadmin.aspx && break
    sleep 1
done

if [ $# -gt 0 ]; then
    "$@"
else
    echo "Site: http://127.0.0.1:8080/admin/customimages/add.aspx"
    echo "Logins: admin / admin (security administrator), user / user (no role). Ctrl-C stops."
    wait $fastcgi
fi
