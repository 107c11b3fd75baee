#!/usr/bin/env bash
# Builds the program and its tests, lays the schema into the test database and runs the tests
# under Xvfb with Mono (PRUEBA_DB names another test database). Needs the MariaDB server running
# and the user of README's setup.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/PelbeTia.Tests.vbproj -nologo -v:q
db=${PRUEBA_DB:-pelbetia_prueba}
sed -i "s/Database=[a-z_]*;/Database=$db;/" tests/bin/Debug/net48/PelbeTia.Tests.dll.config
mariadb -e "DROP DATABASE IF EXISTS $db; CREATE DATABASE $db CHARACTER SET utf8mb4"
mariadb "$db" < src/base.sql
runner=$(find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48 -name xunit.console.exe | head -n 1)
out=$(mktemp)
rc=0
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/PelbeTia.Tests.dll \
  -noshadow -parallel none "$@" 2>&1 | tee "$out" || rc=$?
# The closing line in the plain form: N passed, N failed, N skipped
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$out" |
  awk '{print $1-$2-$3-$4 " passed, " $2+$3 " failed, " $4 " skipped"}'
# A run that ends without its closing line (Mono crashed before it) has not passed.
grep -q "Total:" "$out" || rc=1
rm -f "$out"
exit $rc
