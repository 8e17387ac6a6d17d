#!/usr/bin/env bash
# Runs the example: starts PostgreSQL, loads example/sample.sql anew and calls one of CheckShaho's
# public calls with the arguments given, e.g. example/run.sh ShahoChosyuCkeck 1 15 2
set -euo pipefail
cd "$(dirname "$0")/.."
. scripts/db.sh
PGPASSWORD=galnevia psql -h localhost -U galnevia -d galnevia -v ON_ERROR_STOP=1 -q -f example/sample.sql
dotnet run --project example/GALNEVIA.Example.vbproj -- "$@"
