#!/usr/bin/env bash
# Builds both parts and runs every test: AlviTia's under Mono on an X display (Xvfb when none is
# set), with MariaDB running on this machine for the MYSQL data source; SolmeRo's with dotnet test.
set -euo pipefail
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
  export DISPLAY=:99
  sleep 1
fi
if ! mysqladmin ping >/dev/null 2>&1; then
  service mariadb start >/dev/null
fi
mysql -uroot < 001_AlviTia/mariadb.sql

dotnet build 001_AlviTia/tests/AlviTia.Tests.vbproj -nologo -v q
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
(cd 001_AlviTia/tests/bin/Debug/net48 && MONO_IOMAP=all mono "$runner" AlviTia.Tests.dll -parallel none -noshadow)

dotnet test 002_SolmeRo/tests/SolmeRo.Tests.csproj -nologo
