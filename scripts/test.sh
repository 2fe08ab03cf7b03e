#!/usr/bin/env bash
# Builds the site, starts it on 127.0.0.1:$TEST_PORT (default 18231) in a folder of its own with a
# database made fresh from the schema, runs the tests against it over HTTP, and stops it.
set -euo pipefail
here=$(cd "$(dirname "$0")/.." && pwd)
port=${TEST_PORT:-18231}
root=$(mktemp -d)

dotnet build "$here/src/App.vbproj" -nologo -v quiet
APP_ROOT=$root "$here/scripts/start.sh" "$port" > "$root/server.log" 2>&1 &
server=$!
trap 'kill $server 2>/dev/null; wait $server 2>/dev/null; rm -rf "$root"' EXIT
for attempt in $(seq 120); do
    curl -sf -o /dev/null "http://127.0.0.1:$port/signin.aspx" && break
    kill -0 $server 2>/dev/null || { cat "$root/server.log"; exit 1; }
    sleep 1
done

APP_URL=http://127.0.0.1:$port APP_DATABASE=$root/App_Data/app.db dotnet test "$here/tests/Tests.vbproj" -nologo "$@"
