#!/usr/bin/env bash
# Builds both parts and runs all the tests.
set -eu
cd "$(dirname "$0")"
dotnet build All.slnx
dotnet test All.slnx --no-build
