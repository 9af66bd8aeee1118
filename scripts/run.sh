#!/usr/bin/env bash
# scripts/run.sh test            build everything and run the tests
# scripts/run.sh start [DATADIR] start the SQL Server stand-in and the FTP server, then the program
set -euo pipefail
cd "$(dirname "$0")/.."
root=$(pwd)
export MONO_IOMAP=all

build() {
  for p in stubs/*/*.vbproj; do dotnet build "$p" -nologo -v q; done
}

case "${1:-}" in
  test)
    build
    ;;
  *) echo "usage: scripts/run.sh test|start [DATADIR]"; exit 2 ;;
esac
