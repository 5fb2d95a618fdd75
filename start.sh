#!/bin/sh
# Starts TestMasterAdmin or TestMasterStudent under Mono: builds the program if needed, makes the data folder
# ($TESTMASTER_DATA, by default data/ beside this script) with Database.tmd and TMLocal.tmd created from the
# .sql files when absent and the help files copied in, and runs the program with that folder as current directory.
set -e
case "$1" in
  TestMasterAdmin) src=003_TestMasterAdmin/src ;;
  TestMasterStudent) src=004_TestMasterStudent/src ;;
  *) echo "usage: $0 TestMasterAdmin|TestMasterStudent" >&2; exit 2 ;;
esac
data=${TESTMASTER_DATA:-$(dirname "$0")/data}
mkdir -p "$data"
data=$(cd "$data" && pwd)
cd "$(dirname "$0")"
dotnet build -nologo -v q -clp:ErrorsOnly "$src/$1.vbproj"
for db in Database TMLocal; do
  [ -f "$data/$db.tmd" ] || sqlite3 "$data/$db.tmd" < "003_TestMasterAdmin/src/$db.sql"
done
if [ -d "003_TestMasterAdmin/src/Help Files" ] && [ ! -e "$data/Help Files" ]; then cp -r "003_TestMasterAdmin/src/Help Files" "$data/"; fi
if [ -f 004_TestMasterStudent/src/TestMasterHelp.pps ] && [ ! -e "$data/TestMasterHelp.pps" ]; then cp 004_TestMasterStudent/src/TestMasterHelp.pps "$data/"; fi
exe=$PWD/$src/bin/Debug/net48/$1.exe
cd "$data"
MONO_IOMAP=all exec mono "$exe"
