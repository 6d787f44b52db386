#!/usr/bin/env bash
# Starts the stand-in SQL Server (port 14330, data in /tmp/cube-sql, loaded with the CUBE schema,
# this machine's settings row, the RightFax tables and any <database>=<script> given as arguments)
# and the service under mono-service, whose event log entries land in /tmp/cube-events. The report
# definitions go to /tmp/cube-reports/ (ReportFilesPath), reports to /tmp/cube-excel. Ctrl-C stops both.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build -c Release stubs/SqlServer/SqlServer.vbproj -nologo -v q
dotnet build -c Release src/CUBEOfflineReports.vbproj -nologo -v q
mono stubs/SqlServer/bin/Release/net48/SqlServer.exe 14330 /tmp/cube-sql \
  CUBE=src/Database/CUBE.sql CUBE=src/Database/Settings.sql RightFax=stubs/SqlServer/RightFax.sql "$@" &
server=$!
trap 'kill $server' EXIT
sleep 3
mkdir -p /tmp/cube-events /tmp/cube-reports
cp src/bin/Release/net48/Reports/*.rdlc /tmp/cube-reports/
cd src/bin/Release/net48
MONO_IOMAP=all MONO_EVENTLOG_TYPE=local:/tmp/cube-events mono-service --no-daemon -l:/tmp/cube-service.lock CUBEOfflineReports.exe
