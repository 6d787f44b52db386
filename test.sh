#!/usr/bin/env bash
# Builds the service, the stand-ins and the tests, and runs the tests under Mono.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build -c Release stubs/SqlServer/SqlServer.vbproj -nologo -v q
dotnet build -c Release tests/CUBEOfflineReports.Tests.vbproj -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
events=$(mktemp -d)
MONO_IOMAP=all MONO_EVENTLOG_TYPE=local:$events mono "$runner" tests/bin/Release/net48/CUBEOfflineReports.Tests.dll -noappdomain -parallel none
