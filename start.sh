#!/usr/bin/env bash
# Starts the program under Mono with the SQL Server stand-in (databases kept in data/).
# Without a display it runs on Xvfb.
set -uo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build ERP.sln -v q -clp:ErrorsOnly || exit 1
mkdir -p data
stubs/SqlServer/start 14330 data &
server=$!
mono stubs/LicenceService/bin/Debug/LicenceService.exe 14335 &
licence=$!
mono stubs/SmsGateway/bin/Debug/SmsGateway.exe 14336 data/sms.txt &
sms=$!
export http_proxy=http://127.0.0.1:14336/ no_proxy=127.0.0.1,localhost
trap 'kill $server $licence $sms 2>/dev/null' EXIT
for i in $(seq 1 100); do (echo > /dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
run=(mono 008_SettingSystem/src/bin/Debug/SettingSystem.exe)
if [ -z "${DISPLAY:-}" ]; then xvfb-run -a "${run[@]}"; else "${run[@]}"; fi
