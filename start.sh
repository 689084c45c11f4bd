#!/usr/bin/env bash
# Starts the program after the build (bash tests/run.sh): the SQL Server stand-in on 127.0.0.1:1433,
# keeping its databases in ~/.hrdata, unless one already listens there; then the program under Mono.
cd "$(dirname "$0")"
mkdir -p "$HOME/.hrdata"
if ! (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; then
    dotnet stubs/SqlServer/bin/SqlServer.dll 1433 "$HOME/.hrdata" > "$HOME/.hrdata/sqlserver.log" 2>&1 &
    for i in $(seq 100); do grep -q listening "$HOME/.hrdata/sqlserver.log" && break; sleep 0.2; done
fi
cd bin && MONO_IOMAP=all exec mono HumanResources.exe
