#!/usr/bin/env bash
# Starts the Antenatal Notes page: PostgreSQL with the schema, the build, the Mono FastCGI server
# and nginx in front of it on 127.0.0.1:${PORT:-8080}. Run it again to restart.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
port=${PORT:-8080}
run="$root/.run"
mkdir -p "$run"

# PostgreSQL: the cluster, the emr role and database, the schema
cluster=$(pg_lsclusters -h | awk 'NR==1 {print $1" "$2}')
pgport=$(pg_lsclusters -h | awk 'NR==1 {print $3}')
# a lock left by a server that died with the machine names a pid another process may now hold
pg_ctlcluster $cluster status >/dev/null 2>&1 || rm -f "/var/run/postgresql/.s.PGSQL.$pgport.lock"
pg_ctlcluster $cluster start 2>/dev/null || true
su postgres -c "psql -qc \"DO \\\$\\\$BEGIN IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'emr') THEN CREATE ROLE emr LOGIN PASSWORD 'emr'; END IF; END\\\$\\\$\""
su postgres -c "psql -tAc \"SELECT 1 FROM pg_database WHERE datname = 'emr'\"" | grep -q 1 || su postgres -c "createdb -O emr emr"
PGPASSWORD=emr psql -h 127.0.0.1 -U emr -d emr -qf "$root/db/schema.sql"

# jQuery and jQuery UI, then the site (src/bin/App.dll)
(cd "$root" && npm install --no-audit --no-fund --silent)
dotnet build "$root/src/App.vbproj" -nologo -v quiet

# Mono's FastCGI server for the site root src/, nginx in front of it
for p in "$run"/*.pid; do [ -f "$p" ] && kill "$(cat "$p")" 2>/dev/null || true; rm -f "$p"; done
sleep 1
MONO_IOMAP=all nohup fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:127.0.0.1:9000 >"$run/fastcgi.log" 2>&1 &
echo $! >"$run/fastcgi.pid"
sed -e "s#@ROOT@#$root#g" -e "s#@PORT@#$port#g" "$root/nginx.conf" >"$run/nginx.conf"
nginx -c "$run/nginx.conf"

for i in $(seq 1 60); do
    code=$(curl -s -o /dev/null -w '%{http_code}' "http://127.0.0.1:$port/SignIn.ashx" || true)
    [ "$code" = 200 ] && break
    sleep 1
done
echo "Antenatal Notes: http://127.0.0.1:$port/EMR/AntenatalNotes.aspx?VisitNo=1&pt_no=P001&DoCode=D01&VisitDate=$(date +%d/%m/%Y)"
echo "(sign in first through the stand-in: http://127.0.0.1:$port/SignIn.ashx?UserCode=U01)"
