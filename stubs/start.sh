#!/usr/bin/env bash
# Starts AutoUpdateX2 under Mono against a local update server: Python's http.server serves
# stubs/server (the published update) on 127.0.0.1:$PORT, and the UpdateServer setting points there.
set -e
cd "$(dirname "$0")/.."
PORT=${PORT:-8642}
dotnet build src -nologo -v q
dotnet build stubs/UpdateX2 -nologo -v q
out=src/bin/Debug/net48
sed -i "/name=\"UpdateServer\"/{n;s|<value>.*</value>|<value>127.0.0.1:$PORT</value>|}" $out/AutoUpdateX2.exe.config
python3 -m http.server "$PORT" --bind 127.0.0.1 --directory stubs/server > /dev/null 2>&1 &
server=$!
trap 'kill $server' EXIT
cd $out
if [ -n "$DISPLAY" ]; then
  MONO_IOMAP=all mono AutoUpdateX2.exe
else
  MONO_IOMAP=all xvfb-run -a -s "-screen 0 1024x768x24" mono AutoUpdateX2.exe
fi
