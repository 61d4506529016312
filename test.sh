#!/usr/bin/env bash
# Builds both programs and their tests, starts MariaDB and the SQL Server stand-in (stubs/SqlServer)
# with fresh CSMS and ProjectFiles databases, and runs every test under Mono in an X display.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1
PORT=${SQL_PORT:-1433}
LOG=$(mktemp -d)

# MariaDB, started as root without systemd, with the login both programs use.
if ! mariadb-admin -uroot ping >/dev/null 2>&1; then
  mkdir -p /run/mysqld
  (mariadbd --user=root --datadir=/var/lib/mysql >"$LOG/mariadb.log" 2>&1 &)
  for i in $(seq 60); do mariadb-admin -uroot ping >/dev/null 2>&1 && break; sleep 1; done
fi
mariadb -uroot -e "CREATE USER IF NOT EXISTS 'crm'@'localhost' IDENTIFIED BY 'Crm#2016';
  CREATE USER IF NOT EXISTS 'crm'@'127.0.0.1' IDENTIFIED BY 'Crm#2016';
  GRANT ALL PRIVILEGES ON *.* TO 'crm'@'localhost'; GRANT ALL PRIVILEGES ON *.* TO 'crm'@'127.0.0.1';" || exit 1

dotnet build stubs/SqlServer -c Release -v q -nologo || exit 1
dotnet build 001_RenriLor/tests/RenriLor.Tests -v q -nologo || exit 1
dotnet build 002_SolbeVex/tests/SolbeVex.Tests -v q -nologo || exit 1

dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --port "$PORT" --user crm --password 'Crm#2016' \
  --script 001_RenriLor/src/Database/CSMS.sql --database CSMS \
  --script 002_SolbeVex/src/Database/ProjectFiles.sql --database ProjectFiles >"$LOG/sqlserver.log" 2>&1 &
SQL=$!
trap 'kill $SQL 2>/dev/null' EXIT
for i in $(seq 60); do grep -qs "listening on port" "$LOG/sqlserver.log" && break; sleep 1; done
grep -q "listening on port" "$LOG/sqlserver.log" || { cat "$LOG/sqlserver.log"; exit 1; }
export CSMS_SERVER="localhost,$PORT"

rc=0
for t in 001_RenriLor/tests/RenriLor.Tests 002_SolbeVex/tests/SolbeVex.Tests; do
  (cd "$t/bin/Debug" && timeout 1800 xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe "$(basename "$t").dll" -noappdomain -xml "$LOG/$(basename "$t").xml") || rc=1
done
# One plain closing line over both parts.
cat "$LOG"/*.Tests.xml | grep -o '<assembly [^>]*>' | sed -E 's/.* passed="([0-9]+)" failed="([0-9]+)".*/\1 \2/' |
  awk '{p+=$1; f+=$2} END {print p " passed, " f " failed"}'
exit $rc
