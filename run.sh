#!/usr/bin/env bash
# Builds the program and starts the stand-in server (stubs/Server) that answers for the item search
# service and the FC2 blog; http_proxy points the program and the test runner at it (the builds and
# their NuGet restores run without it).
#   bash run.sh test    build, then run the tests under Xvfb
#   bash run.sh start   build, then start the program
set -eu
cd "$(dirname "$0")"
port=${STANDIN_PORT:-18080}
export MONO_IOMAP=all
dotnet build stubs/Server/Server.vbproj -nologo -v q
log=$(mktemp)
mono stubs/Server/bin/Debug/net48/Server.exe "$port" >"$log" 2>&1 &
pids=$!
trap 'kill $pids 2>/dev/null || true' EXIT
proxy="http_proxy=http://127.0.0.1:$port no_proxy="
case "${1:-}" in
test)
    dotnet build tests/Tests.vbproj -nologo -v q
    if [ -z "${DISPLAY:-}" ]; then
        Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 &
        pids="$pids $!"
        export DISPLAY=:97
    fi
    sleep 2
    runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
    env $proxy STANDIN_LOG="$log" mono "$runner" tests/bin/Debug/net48/Tests.dll -parallel none -noshadow | tee "$log.tests"
    status=${PIPESTATUS[0]}
    grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' "$log.tests" |
        awk -F'[:,] *' '{ print $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed, " $8 " skipped" }'
    exit "$status"
    ;;
start)
    dotnet build src/WindowsApplication1.vbproj -nologo -v q
    echo "stand-in server log: $log"
    env $proxy mono src/bin/Debug/net48/WindowsApplication1.exe
    ;;
*)
    echo "usage: bash run.sh test|start" >&2
    exit 2
    ;;
esac
