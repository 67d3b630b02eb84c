#!/usr/bin/env bash
# Builds the HelpDesk site and serves it on http://127.0.0.1:8089/ (nginx, fastcgi-mono-server4 and
# the WsHelpDesk stand-in) until Ctrl-C. "./run.sh test" runs the tests against it instead, then stops.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/App.vbproj -nologo -v q
dotnet build stubs/WsHelpDesk/WsHelpDesk.vbproj -nologo -v q
mkdir -p .run/tmp
pids=()
trap 'kill "${pids[@]}" 2>/dev/null; wait' EXIT
mono stubs/WsHelpDesk/bin/WsHelpDesk.exe & pids+=($!)
MONO_IOMAP=all fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9089 & pids+=($!)
nginx -p "$PWD/.run" -c "$PWD/nginx.conf" & pids+=($!)
for i in $(seq 60); do
    curl -sf -o /dev/null http://127.0.0.1:8089/Login.aspx && (: </dev/tcp/127.0.0.1/8731) 2>/dev/null && break
    sleep 1
done
if [ "${1:-}" = test ]; then
    dotnet build tests/Tests.vbproj -nologo -v q
    mono "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe" tests/bin/Tests.dll
else
    echo "Serving http://127.0.0.1:8089/Login.aspx; Ctrl-C stops it."
    wait
fi
