#!/bin/bash
# Starts the stand-ins for the outside servers (see Program.vb): MariaDB with the schema, procedures
# and seed of this folder, vsftpd over a local folder, and the data server on $DS_PORT.
# Usage: start.sh            start what is not running yet, then print the environment to use
#        start.sh CMD ARGS   the same, then run CMD with that environment (e.g. mono GalnoZo.exe)
# Needs Debian's mariadb-server and vsftpd, mono and the dotnet SDK (to build the server once).
set -e
here=$(cd "$(dirname "$0")" && pwd)
run=${DS_RUN:-/tmp/dataserver}
port=${DS_PORT:-8089}
dbport=${DS_DB_PORT:-3307}
ftpport=${DS_FTP_PORT:-2121}
mkdir -p "$run/log" "$run/ftp"
listening() { (exec 3<>/dev/tcp/127.0.0.1/$1) 2>/dev/null; }
waitfor() { for i in $(seq 1 100); do listening $1 && return 0; sleep 0.2; done; echo "start.sh: nothing listens on $1" >&2; return 1; }

# MariaDB: its own data folder under $run, root over the socket, the server's login over TCP.
if ! listening $dbport; then
  [ -d "$run/mysql/mysql" ] || mariadb-install-db --datadir="$run/mysql" --user=root --lower-case-table-names=1 >"$run/log/mariadb-install.log" 2>&1
  nohup mariadbd --datadir="$run/mysql" --socket="$run/mysql.sock" --port=$dbport --bind-address=127.0.0.1 \
    --user=root --lower-case-table-names=1 --pid-file="$run/mariadb.pid" --log-error="$run/log/mariadb.log" >/dev/null 2>&1 &
  waitfor $dbport
fi
sql() { mariadb --socket="$run/mysql.sock" -uroot --default-character-set=utf8mb4 "$@"; }   # UTF-8 files, whatever LC_CTYPE is
for f in "$here"/schema.sql "$here"/schema_*.sql "$here"/procs.sql "$here"/procs_*.sql "$here"/seed.sql "$here"/seed_*.sql; do sql < "$f"; done
sql -e "CREATE USER IF NOT EXISTS 'ds'@'127.0.0.1' IDENTIFIED BY 'ds'; GRANT ALL ON *.* TO 'ds'@'127.0.0.1';"

# vsftpd: local user dsftp (password dsftp) kept in $run/ftp; the seed's FTP row names it.
id dsftp >/dev/null 2>&1 || useradd -M -d "$run/ftp" -s /bin/sh dsftp
echo dsftp:dsftp | chpasswd
usermod -d "$run/ftp" dsftp >/dev/null 2>&1 || true
chown dsftp "$run/ftp"
if ! listening $ftpport; then
  cat > "$run/vsftpd.conf" <<EOF
listen=YES
listen_ipv6=NO
listen_address=127.0.0.1
listen_port=$ftpport
background=YES
anonymous_enable=NO
local_enable=YES
write_enable=YES
local_umask=022
chroot_local_user=YES
allow_writeable_chroot=YES
local_root=$run/ftp
pasv_enable=YES
pasv_min_port=40100
pasv_max_port=40200
seccomp_sandbox=NO
isolate=NO
isolate_network=NO
pam_service_name=vsftpd
secure_chroot_dir=/var/run/vsftpd/empty
xferlog_enable=YES
xferlog_file=$run/log/vsftpd.log
EOF
  mkdir -p /var/run/vsftpd/empty
  vsftpd "$run/vsftpd.conf" </dev/null >/dev/null 2>&1
  waitfor $ftpport
fi

# The data server itself.
exe="$here/bin/Debug/DataServer.exe"
if [ ! -f "$exe" ] || [ -n "$(find "$here" -maxdepth 1 -newer "$exe" \( -name '*.vb' -o -name '*.vbproj' \))" ]; then
  dotnet build "$here/DataServer.vbproj" -nologo -v q >"$run/log/build.log" 2>&1 || { cat "$run/log/build.log" >&2; exit 1; }
  # A server started from the older build is stopped (by its recorded id) so the new one starts.
  [ -f "$run/dataserver.pid" ] && kill "$(cat "$run/dataserver.pid")" 2>/dev/null && sleep 0.5 || true
fi
if ! listening $port; then
  DS_PORT=$port DS_WWW="$here/www" DS_FTP="$run/ftp" \
  DS_DB="Server=127.0.0.1;Port=$dbport;User ID=ds;Password=ds;Database=galnozo" \
    nohup mono "$exe" </dev/null >>"$run/log/dataserver.log" 2>&1 &
  echo $! > "$run/dataserver.pid"
  waitfor $port
fi

"$here/update-files.sh"   # the update lists' project XML and files, from the build

# Encoding.Default as on Korean Windows, code page 949 (the code counts and writes bytes in it). Mono takes
# it from the codeset of LC_CTYPE and knows 949 by its Windows name only (glibc's "CP949" gives UTF-8), so
# the locale is glibc's CP949 charmap under that name (Debian's locales), built once under $run. Its name
# "ko" names no codeset (glibc would check it) and is Korean to Xlib (input methods need that).
loc=$run/locale lc=ko
if [ ! -d "$loc/$lc" ]; then
  mkdir -p "$loc"
  zcat /usr/share/i18n/charmaps/CP949.gz | sed 's/^<code_set_name> CP949$/<code_set_name> KS_C_5601-1987/' >"$loc/KS_C_5601-1987"
  localedef -i ko_KR -f "$loc/KS_C_5601-1987" "$loc/$lc"
fi
export http_proxy=http://127.0.0.1:$port/ no_proxy=127.0.0.1,localhost LOCPATH=$loc
if [ $# -gt 0 ]; then exec env LC_CTYPE=$lc "$@"; fi
echo "export http_proxy=$http_proxy no_proxy=$no_proxy LOCPATH=$LOCPATH LC_CTYPE=$lc"
