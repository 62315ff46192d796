#!/usr/bin/env bash
# Builds TELTANOR and its stand-ins, starts the SQL Server stand-in on 127.0.0.1:14330 (creating its database
# from src/Datenbank the first time, in ./teltanor.db) and starts the program under Mono.
# Without a display it runs under Xvfb.
set -u
cd "$(dirname "$0")"
dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q -clp:NoSummary | grep -E " error " && exit 1
dotnet build src/TELTANOR.vbproj -nologo -v q -clp:NoSummary | grep -E " error " && exit 1
mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 teltanor.db src/Datenbank &
server=$!
trap 'kill $server 2>/dev/null' EXIT
for i in $(seq 1 100); do (echo > /dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then mono src/bin/Debug/net48/TELTANOR.exe
else xvfb-run -a -s "-screen 0 1280x1024x24" mono src/bin/Debug/net48/TELTANOR.exe; fi
