#!/usr/bin/env bash
# Starts one program: bash start.sh FenneRel | bash start.sh ListadosFenneRel
# Starts MariaDB (db/mariadb.sh) and the ticket printer (db/cups.sh), builds the program and runs
# it under Mono with MONO_IOMAP=all, on the display in $DISPLAY or, without one, on a virtual one
# (xvfb-run). For FenneRel it also
# starts the stand-ins of stubs/ (the scale of Basculas/Bascula1 and the devices the shipped
# files point at), writes the node list with Bascula1, and stops the stand-ins when it ends.
set -eu
cd "$(dirname "$0")"
case "${1:-}" in
  FenneRel) dir=001_FenneRel/src ;;
  ListadosFenneRel) dir=002_ListadosFenneRel/src ;;
  *) echo "usage: bash start.sh FenneRel|ListadosFenneRel" >&2; exit 2 ;;
esac
bash db/mariadb.sh
bash db/cups.sh
dotnet build "$dir/$1.vbproj" -nologo -v q -clp:ErrorsOnly
export MONO_IOMAP=all
out="$dir/bin/Debug/net48"
if [ "$1" = FenneRel ]; then
  for p in ScaleStandIn DeviceStandIn; do dotnet build "stubs/$p/$p.vbproj" -nologo -v q -clp:ErrorsOnly; done
  printf 'Bascula1\n' > "$out$(printf '\xee\x85\xb5')"  # the node list: U+E175 in UTF-8
  (echo 0; exec sleep infinity) | mono stubs/ScaleStandIn/bin/Debug/net48/ScaleStandIn.exe "$out/Basculas/Bascula1/bascula.dll" &
  for dev in "relay 47100" "post 47101" "rfid 47102" "camera 47103 fennerel fennerel"; do
    mono stubs/DeviceStandIn/bin/Debug/net48/DeviceStandIn.exe $dev </dev/null &
  done
  trap 'pkill -P $$' EXIT
fi
cd "$out"
if [ -n "${DISPLAY:-}" ]; then mono "$1.exe"; else xvfb-run -a mono "$1.exe"; fi
