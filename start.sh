#!/usr/bin/env bash
# Starts the program together with the SQL Server stand-in (building first if needed).
# Without a desktop, run it as: xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" ./start.sh
set -u
cd "$(dirname "$0")"
[ -f src/bin/Debug/net48/CustomAppointment.exe ] && [ -f stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll ] ||
  { dotnet build src/CustomAppointment.vbproj -nologo -v q && dotnet build stubs/SqlServer/SqlServer.vbproj -nologo -v q; } || exit 1
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll src/AppointmentExample.sql 1433 &
server=$!
trap 'kill $server 2>/dev/null' EXIT
for _ in $(seq 100); do (exec 3<>/dev/tcp/localhost/1433) 2>/dev/null && break; sleep 0.2; done
mono src/bin/Debug/net48/CustomAppointment.exe
