#!/bin/bash
# Lays out the stand-in world of the program in DIR, as the set-up wizard and Windows would leave
# it, and as the start command and the tests use it:
#   DIR/Controlcenter   the program's folder: the build (src/bin/Debug/net48, or $DAYZ_BUILD),
#                       libuser32.so (stubs/user32), Setup.xml (Path_ArmA = DIR/ArmA), Readme.txt
#   DIR/ArmA            the game's folder (Path_ArmA), with arma2oaserver, a copy of sleep that
#                       stands in for the game server's process
#   DIR/ArmA/@DayZ_Blizzard              the server folder: addons (pbo and its .bak variants),
#                       config (config.cfg, basic.cfg, profile, BattlEye, RPT and server logs)
#   DIR/ArmA/@DayZ_Blizzard/xampp        the bundled XAMPP: the .exe wrappers (stubs/xampp/exe.sh),
#                       mysql/bin/my.ini and the data folder mysql/data with the databases
#                       (stubs/xampp/database.sql), apache/conf/httpd.conf, htdocs (dayz/config.php),
#                       install/vehicles.pl
# and puts the values that the set-up wizard and Windows hold into Mono's registry under $HOME:
# the installed version (the build's assembly version), the installed beta build and the decimal
# separator. The game's folder is laid out only when DIR/ArmA does not exist yet; the program's
# folder and the registry values are written each time. Nothing is left running.
set -euo pipefail
stubs=$(cd "$(dirname "$0")" && pwd)
dir=${1:?usage: make-tree.sh DIR}
mkdir -p "$dir"
dir=$(cd "$dir" && pwd)
# Apache's workers run as www-data and read htdocs below DIR.
chmod 755 "$dir"
build=${DAYZ_BUILD:-$stubs/../src/bin/Debug/net48}
program=$dir/Controlcenter
arma=$dir/ArmA
xampp=$arma/@DayZ_Blizzard/xampp

# A binary under another name: a hard link where allowed, else a copy (not a symbolic link, whose
# process would carry the target's name).
link() {
    ln -f "$1" "$2" 2>/dev/null || cp "$1" "$2"
}

# The program's folder
mkdir -p "$program"
if [ -f "$build/DayZServerControlcenter.exe" ]; then
    cp -a "$build/." "$program/"
else
    echo "make-tree.sh: no build in $build; the program's folder holds no program" >&2
fi
bash "$stubs/user32/build.sh" "$program"
cp "$stubs/tree/Controlcenter/Readme.txt" "$program/"
sed "s|{ARMA}|$arma|g" "$stubs/tree/Controlcenter/Setup.xml" >"$program/Setup.xml"

# The game's folder, the server folder and the bundled XAMPP
if [ ! -d "$arma" ]; then
    cp -a "$stubs/tree/ArmA" "$dir/"
    link /bin/sleep "$arma/arma2oaserver"
    sed -i "s|{ARMA}|$arma|g" "$xampp/htdocs/dayz/config.php"
    mkdir -p "$xampp/mysql/bin" "$xampp/mysql/data" "$xampp/apache/bin" "$xampp/apache/conf" "$xampp/apache/logs" "$xampp/perl/bin"
    sed "s|{XAMPP}|$xampp|g" "$stubs/xampp/my.ini" >"$xampp/mysql/bin/my.ini"
    sed "s|{XAMPP}|$xampp|g" "$stubs/xampp/httpd.conf" >"$xampp/apache/conf/httpd.conf"
    for exe in mysql/bin/mysqld mysql/bin/mysqladmin mysql/bin/mysqldump mysql/bin/mysql apache/bin/httpd perl/bin/perl; do
        cp "$stubs/xampp/exe.sh" "$xampp/$exe.exe"
        chmod +x "$xampp/$exe.exe"
    done
    link /usr/sbin/mariadbd "$xampp/mysql/bin/mysqld"
    link /usr/sbin/apache2 "$xampp/apache/bin/httpd"
    # Runs the server once without networking (bootstrap) to create its tables, then the databases.
    if ! mariadb-install-db --defaults-file="$xampp/mysql/bin/my.ini" --auth-root-authentication-method=normal \
        --skip-test-db --extra-file="$stubs/xampp/database.sql" >"$xampp/mysql/install.log" 2>&1; then
        cat "$xampp/mysql/install.log" "$xampp/mysql/data/mysql_error.log" >&2 || true
        exit 1
    fi
fi

# Mono's registry: one folder per key (lower case) with the key's values in values.xml.
registry() {
    local key=$HOME/.mono/registry/CurrentUser/$1 value
    shift
    mkdir -p "$key"
    {
        echo "<values>"
        for value in "$@"; do
            printf '<value name="%s"\ntype="string">%s</value>\n' "${value%%=*}" "${value#*=}"
        done
        echo "</values>"
    } >"$key/values.xml"
}
setup=("Beta=1.62.0.96584")
if [ -f "$program/DayZServerControlcenter.exe" ]; then
    setup+=("Version=$(monodis --assembly "$program/DayZServerControlcenter.exe" | sed -n 's/^Version: *//p')")
fi
registry "software/dayz server controlcenter" "${setup[@]}"
registry "control panel/international" "sDecimal=."
