#!/usr/bin/env bash
# Builds the program and its tests, lays the schema into the test database and runs the tests
# under Xvfb with Mono. Needs the MariaDB server running and the user of README's setup.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/PelbeTia.Tests.vbproj -nologo -v:q
mariadb -e "DROP DATABASE IF EXISTS pelbetia_prueba; CREATE DATABASE pelbetia_prueba CHARACTER SET utf8mb4"
mariadb pelbetia_prueba < src/base.sql
runner=$(find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48 -name xunit.console.exe | head -n 1)
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/PelbeTia.Tests.dll -noshadow -parallel none "$@"
