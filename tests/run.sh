#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono inside Xvfb.
# Closes with the line "N passed, N failed"; exits non-zero when a test fails.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests -nologo -v q
bash stubs/user32/build.sh tests/bin/Debug/net48
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
results=$(mktemp -d)
set +e
# A home of its own: the program's settings, log and Mono's registry start empty each run.
HOME=$results MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Debug/net48/DayZServerControlcenter.Tests.dll -parallel none -noappdomain -xml "$results/results.xml" "$@"
set -e
python3 - "$results/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
passed, failed, errors = int(a.get('passed')), int(a.get('failed')), int(a.get('errors', 0))
print(f"{passed} passed, {failed + errors} failed")
sys.exit(1 if failed or errors or not passed else 0)
PY
