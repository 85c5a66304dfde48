#!/usr/bin/env bash
# Builds, starts the site, waits for it, runs the tests against it and stops the site.
set -eu
cd "$(dirname "$0")"
export PORT=${PORT:-8080}
dotnet build src/CalcManager.vbproj
./start.sh &
site=$!
trap 'kill $site; wait $site' EXIT
for i in $(seq 60); do
    curl -sf -o /dev/null "http://127.0.0.1:$PORT/Default.aspx" && break
    sleep 1
done
SITE_URL="http://127.0.0.1:$PORT" dotnet test tests
