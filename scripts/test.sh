#!/bin/bash
# Builds everything and runs the tests against the SQL Server stand-in on a new database.
set -e
cd "$(dirname "$0")/.."
. scripts/machine.sh
dotnet build PKXDRacks.slnx -v q -nologo
start_sql_server "$(mktemp -d)/PKXDRacks.db"
dotnet test PKXDRacks.slnx --no-build
