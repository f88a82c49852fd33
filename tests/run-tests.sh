#!/usr/bin/env bash
# Builds the program and its tests, makes the test databases on the local MariaDB and runs the tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
DB=${SELLE_DB:-selle_test}; DB2=${SELLE_DB2:-selle_test2}
DB_USER=${SELLE_DB_USER:-selle_test}; DB_PASS=${SELLE_DB_PASS:-selle_test}
export SELLE_DB=$DB SELLE_DB2=$DB2 SELLE_DB_USER=$DB_USER SELLE_DB_PASS=$DB_PASS MONO_IOMAP=all

mysqladmin ping >/dev/null 2>&1 || service mariadb start
mysql -uroot <<SQL
DROP DATABASE IF EXISTS \`$DB\`; CREATE DATABASE \`$DB\`;
DROP DATABASE IF EXISTS \`$DB2\`; CREATE DATABASE \`$DB2\`;
CREATE USER IF NOT EXISTS '$DB_USER'@'localhost' IDENTIFIED BY '$DB_PASS';
CREATE USER IF NOT EXISTS '$DB_USER'@'127.0.0.1' IDENTIFIED BY '$DB_PASS';
GRANT ALL ON \`$DB\`.* TO '$DB_USER'@'localhost'; GRANT ALL ON \`$DB\`.* TO '$DB_USER'@'127.0.0.1';
GRANT ALL ON \`$DB2\`.* TO '$DB_USER'@'localhost'; GRANT ALL ON \`$DB2\`.* TO '$DB_USER'@'127.0.0.1';
SQL

dotnet build tests/SelleLin.Tests/SelleLin.Tests.vbproj -nologo -v q
out=tests/SelleLin.Tests/bin/Debug/net48
# The runner runs from the test output, so that the program's Application.StartupPath holds its Report folder.
cp -n "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/* "$out"/
runner=$out/xunit.console.exe

# The saved settings (~/.mono/registry) and the report's ODBC data source PROGRAM_FR live in a home of the run's own.
export HOME=$(mktemp -d)
export ODBCINI=$HOME/.odbc.ini
cat > "$ODBCINI" <<INI
[PROGRAM_FR]
Driver=MariaDB Unicode
Server=127.0.0.1
Port=3306
Database=$DB
User=$DB_USER
Password=$DB_PASS
INI
status=0
xvfb-run -a -n $((100 + RANDOM % 800)) -s "-screen 0 1280x1024x24" mono "$runner" "$out/SelleLin.Tests.dll" -parallel none -noshadow "$@" | tee "$HOME/xunit.log" || status=$?
# The closing line in the plain form: N passed, N failed
awk '/Total: [0-9]+/ { gsub(/,/, ""); for (i = 1; i <= NF; i++) { if ($i == "Total:") t = $(i+1); if ($i == "Failed:") f = $(i+1); if ($i == "Errors:") e = $(i+1) } }
     END { if (t != "") print (t - f - e) " passed, " (f + e) " failed" }' "$HOME/xunit.log"
exit $status
