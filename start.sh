#!/usr/bin/env bash
# Starts the application server stand-in, then the client under Mono (under Xvfb where there is no display).
# Build first: dotnet build ObreRo.slnx
cd "$(dirname "$0")"
export MONO_IOMAP=all
PORT=${PORT:-8731}
mono stubs/AppServer/bin/Debug/net48/AppServer.exe "$PORT" &
server=$!
trap 'kill $server 2>/dev/null' EXIT
for i in $(seq 1 50); do (echo > /dev/tcp/127.0.0.1/$PORT) 2>/dev/null && break; sleep 0.2; done
# The client runs in its own folder, where its report folder (Report/, the company setting CrystalReportPath) is.
cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then
  mono ObreRo.exe
else
  xvfb-run -a mono ObreRo.exe
fi
