#!/bin/bash
# Builds the site and serves it at http://127.0.0.1:8080/WebForm1.aspx until stopped (Ctrl-C).
cd "$(dirname "$0")" || exit 1
dotnet build src/sRadEditorToolbarAddControls.vbproj || exit 1
trap 'kill $(jobs -p) 2>/dev/null' EXIT
trap exit INT TERM
PATH="$PWD/stubs:$PATH" fastcgi-mono-server4 --applications=/:"$PWD/src" --socket=tcp:127.0.0.1:9000 &
nginx -p "$PWD" -c nginx.conf &
wait
