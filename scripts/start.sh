#!/bin/bash
# Starts the program against the SQL Server stand-in on data/PKXDRacks.db (kept between starts)
# with the PDF printer as its label printer. Exports land in data/ as CSV.
set -e
cd "$(dirname "$0")/.."
. scripts/machine.sh
dotnet build PKXDRacks.slnx -v q -nologo
mkdir -p data
start_sql_server data/PKXDRacks.db
cd data && mono ../src/bin/Debug/net48/PKXDRacks.exe
