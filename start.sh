set -e
dotnet build src
[ -f src/App_Data/Travel.db ] || sqlite3 src/App_Data/Travel.db < src/App_Data/Travel.sql
(cd src && fastcgi-mono-server4 /applications=/:. /socket=tcp:127.0.0.1:9000) &
nginx -c "$PWD/nginx.conf"
