#!/usr/bin/env bash
# scripts/run.sh test            build everything, start the stand-ins, run the tests
# scripts/run.sh start [DATADIR] build, start the SQL Server stand-in and the FTP server, then the program
set -euo pipefail
cd "$(dirname "$0")/.."
root=$(pwd)
export MONO_IOMAP=all
pids=()
trap 'for p in "${pids[@]:-}"; do [ -n "$p" ] && kill "$p" 2>/dev/null || true; done' EXIT

build() {
  dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q
  dotnet build src/ixsaVex.vbproj -nologo -v q
  [ "$1" = test ] && dotnet build tests/ixsaVex.Tests.vbproj -nologo -v q
  return 0
}

servers() { # $1 = data folder
  mkdir -p "$1/ftp"
  mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 "$1" \
    ixsaVex="$root/src/Database/ixsaVex.sql" \
    ixsaVexService="$root/stubs/SqlServer/ixsaVexService.sql" \
    dPTellMe_Now="$root/stubs/SqlServer/dPTellMe_Now.sql" > "$1/sqlserver.log" 2>&1 &
  pids+=($!)
  /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 2121 -u ixsavex -P ixsavex -d "$1/ftp" > "$1/ftp.log" 2>&1 &
  pids+=($!)
  for _ in $(seq 150); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
}

case "${1:-}" in
  test)
    build test
    data=$(mktemp -d)
    servers "$data"
    out=tests/bin/Debug/net48
    cp "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net472/xunit.* "$out/"
    cp "$out/ixsaVex.Tests.dll.config" "$out/xunit.console.exe.config"  # Mono reads My.Settings from the entry program's config
    set +e
    HOME="$data" xvfb-run -a mono "$out/xunit.console.exe" \
      "$out/ixsaVex.Tests.dll" -noshadow -parallel none -appdomains denied | tee "$data/xunit.log"
    rc=${PIPESTATUS[0]}
    set -e
    sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$data/xunit.log" |
      awk '{print ($1-$2-$3-$4) " passed, " ($2+$3) " failed, " $4 " skipped"}'
    exit $rc
    ;;
  start)
    build start
    data=$(realpath -m "${2:-data}")
    servers "$data"
    exe=src/bin/Debug/net48/ixsaVex.exe
    if [ -n "${DISPLAY:-}" ]; then mono "$exe"; else xvfb-run -a mono "$exe"; fi
    ;;
  *) echo "usage: scripts/run.sh test|start [DATADIR]"; exit 2 ;;
esac
