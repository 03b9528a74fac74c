#!/bin/bash
# Starts or stops the host of 014_WebService: mono-fastcgi-server4 with the application /WebService
# (014_WebService/src, its bin/ holding WebService.dll) behind nginx on 127.0.0.1:80.
# Usage: 014_WebService/host/service.sh start|stop   (state and logs in $RUN, default /tmp/webservice-host)
HOST=$(cd "$(dirname "$0")" && pwd)
APP=$(dirname "$HOST")/src
RUN=${RUN:-/tmp/webservice-host}
case "$1" in
start)
    mkdir -p "$RUN" || exit 1
    dotnet build "$APP/WebService.vbproj" >"$RUN/build.log" 2>&1 || { cat "$RUN/build.log"; exit 1; }
    nohup fastcgi-mono-server4 --applications=/WebService:"$APP" --socket=tcp:127.0.0.1:9014 \
        >"$RUN/fastcgi.out" 2>&1 &
    echo $! >"$RUN/fastcgi.pid"
    for i in $(seq 60); do (exec 3<>/dev/tcp/127.0.0.1/9014) 2>/dev/null && break; sleep 0.5; done
    nginx -p "$RUN" -e "$RUN/error.log" -c "$HOST/nginx.conf" || { "$0" stop; exit 1; }
    ;;
stop)
    [ -f "$RUN/nginx.pid" ] && nginx -p "$RUN" -e "$RUN/error.log" -c "$HOST/nginx.conf" -s stop
    [ -f "$RUN/fastcgi.pid" ] && kill "$(cat "$RUN/fastcgi.pid")" && rm -f "$RUN/fastcgi.pid"
    ;;
*)
    echo "usage: $0 start|stop" >&2; exit 2
    ;;
esac
