#!/usr/bin/env bash
# Installs what FentaRo and MP3 Player Organizer need here, starts MariaDB (with FentaRo's schema
# and user) and CUPS (with a PDF printer as the default), and builds both programs. Safe to run
# again: what is already there or running is left as it is.
set -euo pipefail
cd "$(dirname "$0")"

packages="mono-complete xvfb xauth mariadb-server cups printer-driver-cups-pdf xdg-utils"
if ! dpkg -s $packages >/dev/null 2>&1; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y $packages
fi

# MariaDB in MSSQL mode, so Jet's [bracketed] names in the given SQL run.
if ! mariadb-admin ping >/dev/null 2>&1; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  (mariadbd --user=mysql --sql-mode=MSSQL >/tmp/fentaro-mariadb.log 2>&1 &)
  for i in $(seq 60); do mariadb-admin ping >/dev/null 2>&1 && break; sleep 1; done
fi
# The program's database, and the tests' own copy of it.
mariadb < 001_FentaRo/src/fentaro.sql
sed 's/\bfentaro\b/fentaro_test/g' 001_FentaRo/src/fentaro.sql | mariadb
mariadb -e "CREATE USER IF NOT EXISTS fentaro@localhost IDENTIFIED BY 'fentaro';
  GRANT ALL ON fentaro.* TO fentaro@localhost; GRANT ALL ON fentaro_test.* TO fentaro@localhost;"

# CUPS with cups-pdf's queue as the default printer: Mono's printing needs one.
if ! lpstat -r 2>/dev/null | grep -q "is running"; then
  cupsd
  for i in $(seq 30); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 1; done
fi
lpstat -v PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF

dotnet build tests/FentaRo.Tests.vbproj
