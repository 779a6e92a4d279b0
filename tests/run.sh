#!/usr/bin/env bash
# Installs what the program and its tests need (Debian, as root), starts MariaDB, loads db/,
# builds and runs the tests under Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v mariadbd >/dev/null || [ ! -d /usr/share/fonts/opentype/ipafont-gothic ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-devel libmono-system-windows-forms4.0-cil xvfb xauth mariadb-server fonts-ipafont-gothic >/dev/null
fi
service mariadb start >/dev/null || service mysql start
mysql -uroot < db/setup.sql
mysql -uksp -pksp ksp < db/schema.sql
mysql -uksp -pksp ksp < db/sample.sql
dotnet build tests/KSP.Tests/KSP.Tests.vbproj -nologo -v q -clp:ErrorsOnly
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
xvfb-run -a mono "$runner" tests/KSP.Tests/bin/Debug/net48/KSP.Tests.dll -parallel none -noshadow | tee /tmp/ksp-tests.log
# The closing line in the plain form: N passed, N failed
awk -F'[:,] *' '/Total:/ {print $2 - $4 - $6 - $8 " passed, " $4 + $6 " failed"}' /tmp/ksp-tests.log
! grep -q "Total:.*\(Errors: [1-9]\|Failed: [1-9]\)" /tmp/ksp-tests.log
