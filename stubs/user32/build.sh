#!/bin/bash
# Builds the user32 stand-in (user32.c) as DIR/libuser32.so. Mono looks for "user32.dll" under
# that name in the folder of the assembly that declares it, so DIR is the folder of
# DayZServerControlcenter.exe (the program's folder, or a test's output folder).
set -euo pipefail
dir=${1:?usage: build.sh DIR}
gcc -shared -fPIC -O2 -o "$dir/libuser32.so" "$(dirname "$0")/user32.c"
