#!/usr/bin/env bash
# Starts SqlServerStandIn, the stand-in for SQL Server used only for running and testing PC Trace
# here (TDS on 127.0.0.1:PORT, one SQLite file per database in DATADIR). Builds it first when the
# build is missing or older than its sources. Runs in the foreground; for CI start it with '&' and
# wait until the port answers.
#
#   stubs/sqlserver-standin.sh PORT DATADIR [APPDIR]
#
# APPDIR (optional): the folder of PCTrace.exe. FormMain_Load calls CreateDatabase with
# "<AppDir>\IXDEZO_DB.mdf", which returns at once when that file exists and otherwise tries an
# Integrated Security login on master that Mono's SqlClient cannot make (a message box at every
# start). With APPDIR the script lays that file as Mono sees it: "<AppDir>/IXDEZO_DB.mdf" when
# MONO_IOMAP=all is set, "<parent of AppDir>/<AppDir name>\IXDEZO_DB.mdf" without it (both are
# laid). The database named by RemoteDatabaseName is made in DATADIR at the first login.
set -euo pipefail

if [ $# -lt 2 ]; then
    echo "usage: $0 PORT DATADIR [APPDIR]" >&2
    exit 2
fi
port=$1
datadir=$2
appdir=${3:-}
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
project=$here/SqlServerStandIn
exe=$project/bin/standin/SqlServerStandIn.exe

# One build at a time, when two starts come together.
(
    flock 9
    if [ ! -f "$exe" ] || [ -n "$(find "$project" -maxdepth 1 \( -name '*.vb' -o -name '*.vbproj' \) -newer "$exe")" ]; then
        dotnet build "$project/SqlServerStandIn.vbproj" -c Release -o "$project/bin/standin" -nologo -v quiet >&2
    fi
) 9>"${TMPDIR:-/tmp}/sqlserver-standin-build.lock"

if [ -n "$appdir" ]; then
    mkdir -p "$appdir"
    appdir=$(cd "$appdir" && pwd)
    : >> "$appdir/IXDEZO_DB.mdf"
    : >> "$(dirname "$appdir")/$(basename "$appdir")\\IXDEZO_DB.mdf"
fi

mkdir -p "$datadir"
exec mono "$exe" "$port" "$datadir"
