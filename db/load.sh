#!/bin/bash
# PostgreSQL（クラスタ 15/main）を起動し、ユーザー・データベース mt0902 を作って db/*.sql を読み込む
set -e
cd "$(dirname "$0")"
# 止まっているクラスタのソケットのロックは前の起動の残り：そのプロセス番号が別のプロセスに使われていると起動できない
pg_lsclusters -h 15 main | grep -q online || rm -f /var/run/postgresql/.s.PGSQL.5432.lock
pg_ctlcluster 15 main start 2>/dev/null || true
for i in $(seq 1 30); do pg_isready -q -h 127.0.0.1 && break; sleep 1; done
su postgres -c "psql -q -tc \"SELECT 1 FROM pg_roles WHERE rolname='mt0902'\"" | grep -q 1 ||
  su postgres -c "psql -q -c \"CREATE ROLE mt0902 LOGIN PASSWORD 'mt0902'\""
su postgres -c "psql -q -tc \"SELECT 1 FROM pg_database WHERE datname='mt0902'\"" | grep -q 1 ||
  su postgres -c "psql -q -c \"CREATE DATABASE mt0902 OWNER mt0902 ENCODING 'UTF8' TEMPLATE template0\""
for f in [0-9]*.sql; do
  PGPASSWORD=mt0902 psql -q -v ON_ERROR_STOP=1 -h 127.0.0.1 -U mt0902 -d mt0902 -f "$f" >/dev/null
done
