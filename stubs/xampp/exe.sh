#!/bin/bash
# Stand-in for the programs of the bundled XAMPP: make-tree.sh copies this file as
# mysql\bin\mysqld.exe, mysqladmin.exe, mysqldump.exe, mysql.exe, apache\bin\httpd.exe and
# perl\bin\perl.exe. Each hands its arguments, with Windows paths made Linux paths (backslashes
# to slashes, a drive letter dropped), to the real program from Debian: MariaDB's server (a copy
# of it named mysqld, so that the process is "mysqld"), its clients (given the socket in the
# XAMPP folder, which they use for host localhost unless a port is named: then they use TCP on
# 127.0.0.1, as the program's backup and restore do), Apache (a copy named
# httpd, in the foreground with apache\conf\httpd.conf) and Perl (with the same socket for
# DBD::mysql). The two servers run in a session of their own, forked off the wrapper (Mono names a
# process that it started itself by the path it started, so the program would not find its own
# "mysqld" or "httpd" under the wrapper's process id), and write their output to logs.
xampp=$(cd "$(dirname "$0")/../.." && pwd)
socket=$xampp/mysql/mysql.sock

args=()
for a in "$@"; do
    key=
    case $a in --*=*) key=${a%%=*}=; a=${a#*=} ;; esac
    case $a in /*|[A-Za-z]:\\*|[A-Za-z]:/*) a=${a#[A-Za-z]:}; a=${a//\\//} ;; esac
    args+=("$key$a")
done

case ${0##*/} in
    mysqld.exe)
        exec >>"$xampp/mysql/data/mysql_error.log" 2>&1 </dev/null
        exec setsid -f "$xampp/mysql/bin/mysqld" "${args[@]}" ;;
    mysqladmin.exe|mysqldump.exe|mysql.exe)
        name=${0##*/}
        exec "/usr/bin/${name%.exe}" --socket="$socket" "${args[@]}" ;;
    httpd.exe)
        exec >>"$xampp/apache/logs/error.log" 2>&1 </dev/null
        exec setsid -f "$xampp/apache/bin/httpd" -d "$xampp/apache" -f conf/httpd.conf -DFOREGROUND "${args[@]}" ;;
    perl.exe)
        MYSQL_UNIX_PORT=$socket exec /usr/bin/perl "${args[@]}" ;;
esac
echo "${0##*/}: not a program of the bundled XAMPP" >&2
exit 1
