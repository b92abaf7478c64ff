#!/usr/bin/env bash
# Starts the program: builds it, lays out its stand-in world (stubs/make-tree.sh) in a folder of
# its own ($DAYZ_TREE, default /tmp/dayz-controlcenter; kept between starts like an installation)
# and runs it from its folder there under Mono, on the display that is there or else under Xvfb.
# The program starts the bundled MySQL and Apache itself; they keep running after it closes.
set -euo pipefail
repo=$(cd "$(dirname "$0")" && pwd)
tree=${DAYZ_TREE:-/tmp/dayz-controlcenter}

# No build server or compiler server stays behind.
dotnet build "$repo/src" -nologo -v q -nodeReuse:false -p:UseSharedCompilation=false
bash "$repo/stubs/make-tree.sh" "$tree"

export PATH=$repo/stubs/notepad:$PATH
export MONO_IOMAP=all
cd "$tree/Controlcenter"
if [ -n "${DISPLAY:-}" ]; then
    exec mono DayZServerControlcenter.exe
else
    exec xvfb-run -a mono DayZServerControlcenter.exe
fi
