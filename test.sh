#!/usr/bin/env bash
# Builds the whole tree, starts the SQL Server stand-in on localhost:1433 with a fresh
# AppointmentExample database, runs the tests under Mono in a virtual display, stops the stand-in.
set -u
cd "$(dirname "$0")"
dotnet build CustomAppointment.slnx -nologo -v q || exit 1
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll src/AppointmentExample.sql 1433 &
server=$!
trap 'kill $server 2>/dev/null' EXIT
for _ in $(seq 100); do (exec 3<>/dev/tcp/localhost/1433) 2>/dev/null && break; sleep 0.2; done
runner=${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
# -noreset: Xvfb otherwise resets when its last client leaves and drops a client that connects meanwhile,
# as Mono does when it opens the display again right after its first look at it.
# -noappdomain: the tests need no config of their own, and Mono once hung at the unload of the tests'
# AppDomain, aborting its timer thread.
xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" mono "$runner" tests/CustomAppointment.Tests/bin/Debug/net48/CustomAppointment.Tests.dll -parallel none -noappdomain | tee test-output.txt
status=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' test-output.txt |
  while read -r total errors failed skipped; do
    echo "xunit: $((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
  done
rm -f test-output.txt
exit "$status"
