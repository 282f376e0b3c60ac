#!/usr/bin/env bash
# Starts PC Trace on this machine with its stand-ins (stubs/): the SQL Server stand-in
# (SqlServerStandIn, TDS on 127.0.0.1) and the stand-in for the scales and barcode scanners
# (DeviceStandIn, one loopback address per device). A test aid, not part of the program.
#
#   stubs/run-pctrace.sh [--serial]
#
# It builds the program, starts both stand-ins, and gives the program its settings for this run
# through its own Settings.config (remote database 127.0.0.1,$PCTRACE_SQL_PORT with an SQL login;
# ConnectionMode 2 (network), or 1 (serial, through socat ptys named COM1..COM13 in the program's
# folder) with --serial). The Devices rows' Network column is pointed at the stand-in's addresses
# (127.0.0.k for device k), on a fresh state before the first start. The program then starts under
# the current DISPLAY (its licence window comes first). Closing it stops the stand-ins.
# State (database, weighing counters) stays in $PCTRACE_STATE (default stubs/state).
set -euo pipefail
here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
root=$(dirname "$here")
app=$root/src/bin/Debug/net48
state=${PCTRACE_STATE:-$here/state}
port=${PCTRACE_SQL_PORT:-14330}
mode=2; serial=
[ "${1:-}" = "--serial" ] && { mode=1; serial="--serial $app"; }
mkdir -p "$state"

dotnet build "$root/src/PCTrace.vbproj" -nologo -v q -clp:NoSummary >&2

"$here/sqlserver-standin.sh" "$port" "$state/sql" "$app" > "$state/sqlserver.log" 2>&1 &
sqlpid=$!
trap 'kill $sqlpid 2>/dev/null; DEVICES_STATE=$state/devices "$here/devices-standin.sh" stop' EXIT
until grep -q listening "$state/sqlserver.log"; do kill -0 $sqlpid || { cat "$state/sqlserver.log"; exit 1; }; sleep 0.5; done
DEVICES_STATE=$state/devices "$here/devices-standin.sh" start $serial >&2

config=$app/Settings.config
if [ ! -f "$config" ]; then
    cat > "$config" <<XML
<?xml version="1.0" standalone="yes"?>
<Settings>
  <xs:schema id="Settings" xmlns="" xmlns:xs="http://www.w3.org/2001/XMLSchema" xmlns:msdata="urn:schemas-microsoft-com:xml-msdata">
    <xs:element name="Settings" msdata:IsDataSet="true">
      <xs:complexType>
        <xs:choice minOccurs="0" maxOccurs="unbounded">
          <xs:element name="PCTrace">
            <xs:complexType>
              <xs:sequence>
                <xs:element name="RemoteDatabaseEnabled" type="xs:boolean" minOccurs="0" />
                <xs:element name="RemoteServerSQL" type="xs:string" minOccurs="0" />
                <xs:element name="RemoteDatabaseName" type="xs:string" minOccurs="0" />
                <xs:element name="RemoteDatabaseUser" type="xs:string" minOccurs="0" />
                <xs:element name="RemoteDatabasePassword" type="xs:string" minOccurs="0" />
                <xs:element name="ConnectionMode" type="xs:int" minOccurs="0" />
              </xs:sequence>
            </xs:complexType>
          </xs:element>
        </xs:choice>
      </xs:complexType>
    </xs:element>
  </xs:schema>
  <PCTrace>
    <RemoteDatabaseEnabled>true</RemoteDatabaseEnabled>
    <RemoteServerSQL>127.0.0.1,$port</RemoteServerSQL>
    <RemoteDatabaseName>PCTrace</RemoteDatabaseName>
    <RemoteDatabaseUser>pctrace</RemoteDatabaseUser>
    <RemoteDatabasePassword>pctrace</RemoteDatabasePassword>
    <ConnectionMode>$mode</ConnectionMode>
  </PCTrace>
</Settings>
XML
fi
# The program writes all its settings back to Settings.config (an empty one as <Name />): the run's
# values are set each time.
sed -i -e "s#<\(RemoteServerSQL\|RemoteDatabaseName\|RemoteDatabaseUser\|RemoteDatabasePassword\) />#<\1></\1>#" \
    -e "s#<ConnectionMode>[0-9]*<#<ConnectionMode>$mode<#" -e "s#<RemoteDatabaseEnabled>[a-z]*<#<RemoteDatabaseEnabled>true<#" \
    -e "s#<RemoteServerSQL>[^<]*<#<RemoteServerSQL>127.0.0.1,$port<#" -e "s#<RemoteDatabaseName>[^<]*<#<RemoteDatabaseName>PCTrace<#" \
    -e "s#<RemoteDatabaseUser>[^<]*<#<RemoteDatabaseUser>pctrace<#" -e "s#<RemoteDatabasePassword>[^<]*<#<RemoteDatabasePassword>pctrace<#" "$config"

database=$state/sql/$(grep -o '<RemoteDatabaseName>[^<]*' "$config" | cut -d'>' -f2).sqlite
if command -v sqlite3 > /dev/null; then
    # The program reads its Devices rows once, at start, and a new database gets rows at addresses
    # of its own: on a fresh state the 13 rows its first start makes are laid before it starts, as the
    # stand-in declares the program's Devices table, with Network at the stand-in.
    [ -f "$database" ] || sqlite3 "$database" "CREATE TABLE [Devices] ([ID] INTEGER NOT NULL,
        [Name] NVARCHAR (20) COLLATE NOCASE NULL, [Serial] NVARCHAR (5) COLLATE NOCASE NULL,
        [Network] NVARCHAR (15) COLLATE NOCASE NULL, [Mode] NVARCHAR (24) COLLATE NOCASE NULL,
        [Status] NVARCHAR (3) COLLATE NOCASE NULL, [User] NVARCHAR (50) COLLATE NOCASE NULL, [Connection] INT NULL, PRIMARY KEY ([ID]));
        WITH RECURSIVE k(n) AS (SELECT 1 UNION ALL SELECT n + 1 FROM k WHERE n < 13)
        INSERT INTO Devices SELECT n, CASE WHEN n <= 9 THEN 'Bilancia ' || n ELSE 'Lettore ' || (n - 9) END, 'COM' || n,
            '127.0.0.' || n, '<nessuno>', 'OFF', '<nessuno>', 1 FROM k"
    sqlite3 "$database" "UPDATE Devices SET Network = '127.0.0.' || ID WHERE Network <> '127.0.0.' || ID"
else
    echo "sqlite3 is not installed: the Devices rows keep the addresses the program gives them" >&2
fi

cd "$app"
preload=
[ -n "$serial" ] && preload=$("$here/devices-standin.sh" shim)
MONO_IOMAP=all LD_PRELOAD=$preload mono PCTrace.exe
