#!/bin/bash
# Builds everything and runs the tests against the SQL Server stand-in on a new database.
set -e
cd "$(dirname "$0")/.."
. scripts/machine.sh
dotnet build PKXDRacks.slnx -v q -nologo
if (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; then
    echo "port 1433 is taken (is the program's start still running?); the tests need it" >&2
    exit 1
fi
start_sql_server "$(mktemp -d)/PKXDRacks.db"
dotnet test PKXDRacks.slnx --no-build
