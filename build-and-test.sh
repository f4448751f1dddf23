#!/usr/bin/env bash
# Builds both parts and the stand-in back end, starts the stand-in, runs all the tests against
# it, and stops it again by its process id.
set -eu
cd "$(dirname "$0")"
dotnet build All.slnx
dotnet stubs/Backend/bin/Debug/net10.0/Backend.dll 8089 &
backend=$!
trap 'kill $backend' EXIT
for i in $(seq 50); do
    (exec 3<>/dev/tcp/127.0.0.1/8089) 2>/dev/null && break
    sleep 0.2
done
dotnet test All.slnx --no-build
