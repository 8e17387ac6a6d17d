#!/usr/bin/env bash
# Starts PostgreSQL with a fresh database galnevia, builds everything and runs all tests.
set -euo pipefail
cd "$(dirname "$0")/.."
GALNEVIA_FRESH_DB=1
. scripts/db.sh
dotnet build GALNEVIA.slnx
dotnet test GALNEVIA.slnx --no-build
