#!/usr/bin/env bash
# Starts one program: bash start.sh FenneRel | bash start.sh ListadosFenneRel
# Starts MariaDB (db/mariadb.sh), builds the program and runs it under Mono with MONO_IOMAP=all,
# on the display in $DISPLAY or, without one, on a virtual one (xvfb-run).
set -eu
cd "$(dirname "$0")"
case "${1:-}" in
  FenneRel) dir=001_FenneRel/src ;;
  ListadosFenneRel) dir=002_ListadosFenneRel/src ;;
  *) echo "usage: bash start.sh FenneRel|ListadosFenneRel" >&2; exit 2 ;;
esac
bash db/mariadb.sh
dotnet build "$dir/$1.vbproj" -nologo -v q -clp:ErrorsOnly
export MONO_IOMAP=all
cd "$dir/bin/Debug/net48"
if [ -n "${DISPLAY:-}" ]; then exec mono "$1.exe"; else exec xvfb-run -a mono "$1.exe"; fi
