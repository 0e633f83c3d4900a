#!/bin/bash
# Starts POS as a user runs it: builds it and the central-service stand-in, creates the local
# database from src/ClientPOS.sql when missing, starts the stand-in on the port of the `url`
# setting, runs POS under Mono, and stops the stand-in when POS closes.
set -e
cd "$(dirname "$0")"
dotnet build src/POS.vbproj -nologo -v q
dotnet build stubs/PosService/PosService.vbproj -nologo -v q
bin=src/bin/Debug/net48
[ -f "$bin/ClientPOS.db" ] || sqlite3 "$bin/ClientPOS.db" < src/ClientPOS.sql
port=$(grep -o '127.0.0.1:[0-9]*' "$bin/POS.exe.config" | cut -d: -f2)
mono stubs/PosService/bin/Debug/net48/PosService.exe "$port" stubs/PosService/PosServiceData.xml &
service=$!
trap 'kill $service' EXIT
mono "$bin/POS.exe"
