#!/bin/bash
# Builds and starts the site in the background, waits for the page, runs the tests, then stops the site.
cd "$(dirname "$0")" || exit 1
./start.sh &
site=$!
trap 'kill $site' EXIT
for i in $(seq 150); do
    curl -sf -o /dev/null http://127.0.0.1:8080/WebForm1.aspx && break
    sleep 2
done
dotnet test tests
