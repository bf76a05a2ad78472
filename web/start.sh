#!/usr/bin/env bash
# Sets up the shop's database from schema.sql and starts the site on http://127.0.0.1:8710/
# (fastcgi-mono-server4 on 127.0.0.1:9000 behind nginx). Needs mariadb-server, mono-fastcgi-server4,
# nginx-light, and the site built: dotnet build web/Web.csproj.
set -eu
cd "$(dirname "$0")"
site=$(pwd) port=8710
service mariadb start >/dev/null
# Connector/NET 6.9 reads every collation id: MariaDB then lists none without one.
mysql -e "SET GLOBAL old_mode='NO_NULL_COLLATION_IDS';
  CREATE DATABASE IF NOT EXISTS jalsavel CHARACTER SET utf8mb4;
  CREATE USER IF NOT EXISTS 'jalsavel'@'127.0.0.1' IDENTIFIED BY 'jalsavel';
  GRANT ALL ON jalsavel.* TO 'jalsavel'@'127.0.0.1';"
mysql jalsavel < schema.sql
cat > /tmp/jalsavel-nginx.conf <<CONF
daemon off; pid /tmp/jalsavel-nginx.pid; error_log /tmp/jalsavel-nginx.log;
events {}
http { access_log off; server { listen 127.0.0.1:$port; root $site;
  location / { fastcgi_pass 127.0.0.1:9000; include /etc/nginx/fastcgi_params;
    fastcgi_param PATH_INFO ""; fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name; } } }
CONF
export MONO_IOMAP=all
nohup fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:9000 > /tmp/jalsavel-fastcgi.log 2>&1 &
nohup nginx -c /tmp/jalsavel-nginx.conf > /dev/null 2>&1 &
for i in $(seq 60); do
  curl -sf -o /dev/null "http://127.0.0.1:$port/SyteMine.ashx" && exit 0
  sleep 1
done
echo "site did not start; see /tmp/jalsavel-fastcgi.log" >&2; exit 1
