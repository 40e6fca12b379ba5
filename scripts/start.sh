#!/usr/bin/env bash
# Installs what is missing, builds the site and starts it on http://127.0.0.1:8080 with PostgreSQL and the schema.
set -euo pipefail
cd "$(dirname "$0")/.."
if ! type -P mono fastcgi-mono-server4 nginx llvm-rc >/dev/null || ! pg_lsclusters -h 2>/dev/null | grep -q .; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete mono-fastcgi-server4 nginx-light llvm postgresql
fi
npm install --no-audit --no-fund
dotnet build src/App.vbproj -nologo -v q

cluster=$(pg_lsclusters -h | awk 'NR == 1 { print $1, $2 }')
pg_ctlcluster $cluster start 2>/dev/null || true
for _ in $(seq 30); do pg_isready -q -h 127.0.0.1 && break; sleep 1; done
su postgres -c "psql -qtc \"SELECT 1 FROM pg_roles WHERE rolname = 'pharmacystore'\"" | grep -q 1 ||
  su postgres -c "psql -q -c \"CREATE ROLE pharmacystore LOGIN PASSWORD 'pharmacystore'\" -c \"CREATE DATABASE pharmacystore OWNER pharmacystore\""
PGPASSWORD=pharmacystore psql -q -h 127.0.0.1 -U pharmacystore pharmacystore -f db/schema.sql

mkdir -p run
[ -f run/fastcgi.pid ] && kill "$(cat run/fastcgi.pid)" 2>/dev/null || true
[ -f run/nginx.pid ] && kill "$(cat run/nginx.pid)" 2>/dev/null || true
sleep 1
nohup fastcgi-mono-server4 --applications=/:"$PWD/site" --socket=tcp:127.0.0.1:9000 > run/fastcgi.log 2>&1 &
echo $! > run/fastcgi.pid
nginx -p "$PWD" -c scripts/nginx.conf
for _ in $(seq 60); do curl -fso /dev/null http://127.0.0.1:8080/Login.aspx && break; sleep 1; done
curl -fso /dev/null http://127.0.0.1:8080/Login.aspx
echo "GRN search: http://127.0.0.1:8080/Login.aspx"
