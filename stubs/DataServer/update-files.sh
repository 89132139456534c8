#!/bin/bash
# Stands in for the vendor's update server's files, called by start.sh: copies the
# built GalnoZo.exe and RiverControl.dll into www/www.updates.example/Service/Update/GalnoZo/ and writes
# the project XML www/www.updates.example/Service/UpdateList/GalnoZo.xml that RcAutoUpdate (GalnoZo's start)
# and JaldaNor read, listing each file with the FileVersion of the build, so nothing is newer.
# DS_UPDATE_NEWER=1 lists GalnoZo.exe one version up (the same bytes): GalnoZo's start then launches JaldaNor.
# GALNOZO_BIN names another build folder (default GalnoZo/bin/Debug).
here=$(cd "$(dirname "$0")" && pwd)
bin=${GALNOZO_BIN:-$here/../../GalnoZo/bin/Debug}
files=$here/www/www.updates.example/Service/Update/GalnoZo
mkdir -p "$files"
rows=""
for f in GalnoZo.exe RiverControl.dll; do
  [ -f "$bin/$f" ] && cp -p "$bin/$f" "$files/$f"   # a file gone from the build stays served (restore)
  [ -f "$files/$f" ] || continue
  ver=$(strings -el "$files/$f" | grep -A1 -x FileVersion | tail -1)
  if [ "$f" = GalnoZo.exe ] && [ -n "$DS_UPDATE_NEWER" ]; then ver=${ver%.*}.$((${ver##*.} + 1)); fi
  rows="$rows  <UpdateList><EnableTF>True</EnableTF><ObjectName>$f</ObjectName><ObjectType>${f##*.}</ObjectType><ObjectSize>$((($(stat -c %s "$files/$f") + 1023) / 1024))</ObjectSize><Location></Location><Version>$ver</Version><MakeDate>$(date -r "$files/$f" '+%Y-%m-%d %H:%M:%S')</MakeDate></UpdateList>
"
done
# The GALNOZO project row's LastVersion (CS_PROJECT_SELECT, the program-info screen) is the served build's ProductVersion.
pver=$(strings -el "$files/GalnoZo.exe" 2>/dev/null | grep -A1 -x ProductVersion | tail -1)
[[ $pver =~ ^[0-9.]+$ ]] && mariadb --socket="${DS_RUN:-/tmp/dataserver}/mysql.sock" -uroot \
  -e "UPDATE CO_CALROFEN.project SET LastVersion = '$pver' WHERE ProjectCode = 'GALNOZO'"
cat > "$here/www/www.updates.example/Service/UpdateList/GalnoZo.xml" <<EOF
<?xml version="1.0" encoding="utf-8"?>
<ProjectUpdate>
  <ServerConfig><ServerStatus>1</ServerStatus><SetIp>127.0.0.1</SetIp><SetPort></SetPort></ServerConfig>
  <UpdateConfig><DownloadPath>http://www.updates.example/Service/Update/GalnoZo/</DownloadPath></UpdateConfig>
$rows</ProjectUpdate>
EOF

# JaldaNor reads the CPU name from the registry key Windows keeps before it collects the PC's addresses
# (the IP look-ups) for the update log; Mono's file-backed registry (key folders in lower case) gets it here.
key=/etc/mono/registry/LocalMachine/hardware/description/system/centralprocessor/0
mkdir -p "$key" && printf '<values>\n<value name="ProcessorNameString"\ntype="string">%s</value>\n</values>\n' \
  "$(grep -m1 'model name' /proc/cpuinfo | cut -d: -f2 | sed 's/^ //')" > "$key/values.xml"
