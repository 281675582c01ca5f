#!/usr/bin/env bash
# Starts the stand-in web server (stubs/WebServer) when it isn't running, then the program, or the
# command given as arguments, with the environment the program needs under Mono.
# Without a display it runs under xvfb-run.
cd "$(dirname "$0")"
export LANG=it_IT.UTF-8 MONO_IOMAP=all MONO_BROWSER_ENGINE=webkit
export http_proxy=http://127.0.0.1:18080
[ -f src/bin/Debug/net48/LibraryCatalog.exe ] || dotnet build LibraryCatalog.slnx >&2 || exit 1
if ! (exec 3<>/dev/tcp/127.0.0.1/18080) 2>/dev/null; then
    mono stubs/WebServer/bin/Debug/net48/WebServer.exe 18080 stubs/www >/dev/null 2>&1 &
    sleep 1
fi
[ $# -gt 0 ] || set -- mono src/bin/Debug/net48/LibraryCatalog.exe
if [ -z "$DISPLAY" ]; then exec xvfb-run -a "$@"; else exec "$@"; fi
