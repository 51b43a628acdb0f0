#!/bin/bash
# Builds and serves src/ at http://127.0.0.1:8080/; given a command, runs it, then stops the servers.
cd "$(dirname "$0")" && dotnet build src || exit 1
PATH="$PWD/stubs:$PATH" fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 >>server.log 2>&1 &
echo $! >fastcgi.pid
nginx -p "$PWD" -c nginx.conf -e server.log || exit 1
until (: >/dev/tcp/127.0.0.1/9000) 2>/dev/null; do sleep 1; done
[ $# = 0 ] && exit
"$@"; rc=$?
kill $(cat fastcgi.pid nginx.pid)
exit $rc
