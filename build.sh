#!/usr/bin/env bash
# CalteMex: ./build.sh install | test | start
set -u
cd "$(dirname "$0")"
out=src/bin/Release/net48
export FONTCONFIG_FILE="$PWD/stubs/fonts.conf"

shim() { gcc -shared -fPIC -o stubs/libptymodem.so stubs/ptymodem.c -ldl; }

case "${1:-test}" in
install)
  need=""
  for p in mono-complete libmono-sqlite4.0-cil xvfb xauth sqlite3 socat gcc libc6-dev cups cups-pdf poppler-utils fonts-liberation2 fonts-urw-base35; do
    dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
  done
  [ -z "$need" ] || { apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y $need; }
  ;;
test)
  shim && stubs/printer.sh || exit 1
  dotnet build tests/CalteMex.Tests -c Release -v q -nologo || exit 1
  runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
  log=$(mktemp) preload="$PWD/stubs/libptymodem.so"
  (cd tests/CalteMex.Tests/bin/Release/net48 && MONO_IOMAP=all timeout 3000 xvfb-run -a -s "-screen 0 1280x1024x24" env LD_PRELOAD="$preload" mono "$runner" CalteMex.Tests.dll) 2>&1 | tee "$log"
  summary=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" "$log" | tail -n 1)
  [ -n "$summary" ] || { echo "0 passed, 1 failed"; exit 1; }
  read -r total errors failed skipped < <(echo "$summary" | sed -E 's/.*Total: ([0-9]+), Errors: ([0-9]+), Failed: ([0-9]+), Skipped: ([0-9]+).*/\1 \2 \3 \4/')
  echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
  [ "$((failed + errors))" -eq 0 ]
  ;;
start)
  shim && stubs/printer.sh || exit 1
  dotnet build src -c Release -v q -nologo || exit 1
  if [ -z "${DISPLAY:-}" ]; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:99
  fi
  preload="$PWD/stubs/libptymodem.so"
  cd "$out" && MONO_IOMAP=all LD_PRELOAD="$preload" exec mono CalteMex.exe
  ;;
esac
