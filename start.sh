#!/usr/bin/env bash
# Starts the wager host stand-in on PORT (8765 unless set) and the program, which reaches it through
# http_proxy; under Xvfb where there is no display.
set -euo pipefail
cd "$(dirname "$0")"
port="${PORT:-8765}"
dotnet build stubs/WagerHost/WagerHost.vbproj -nologo -v q
mono stubs/WagerHost/bin/Debug/net48/WagerHost.exe "$port" &
host=$!
trap 'kill $host' EXIT
sleep 1
export MONO_IOMAP=all http_proxy="http://127.0.0.1:$port"
if [ -n "${DISPLAY:-}" ]; then
  mono src/bin/Debug/net48/TermComsDORLERIA.exe
else
  xvfb-run -a -s "-screen 0 1600x1000x24" mono src/bin/Debug/net48/TermComsDORLERIA.exe
fi
