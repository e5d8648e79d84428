#!/bin/bash
# Builds and starts the site, runs the tests against it, stops what it started.
set -euo pipefail
cd "$(dirname "$0")/.."
trap scripts/stop.sh EXIT
scripts/start.sh
dotnet test tests/CashCollection.Tests -nologo
