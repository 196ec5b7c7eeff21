#!/usr/bin/env bash
# ./run.sh test  : installs what is missing (Mono, Xvfb, CUPS PDF printer), builds, runs the tests.
# ./run.sh start : installs what is missing, builds, starts the program under Xvfb in the Italian
#                  locale it is written for (decimal commas, dates dd/mm/yyyy).
set -euo pipefail
cd "$(dirname "$0")"

pkgs=""
command -v mono >/dev/null || pkgs="$pkgs mono-complete"
command -v xvfb-run >/dev/null || pkgs="$pkgs xvfb xauth"
[ -x /usr/sbin/cupsd ] || pkgs="$pkgs cups"
[ -e /usr/lib/cups/backend/cups-pdf ] || pkgs="$pkgs printer-driver-cups-pdf"
command -v xcalc >/dev/null || pkgs="$pkgs x11-apps"
if [ -n "$pkgs" ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $pkgs
fi

# The PDF printer that printing uses (../shared/NOTES.md).
pgrep -x cupsd >/dev/null || /usr/sbin/cupsd
for i in 1 2 3 4 5; do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF

case "${1:-test}" in
  test)
    dotnet build tests/Tests.vbproj
    runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
    cd tests/bin/Debug/net48
    set +e
    timeout 2400 xvfb-run -a -s "-screen 0 1600x1000x24" mono "$runner" Tests.dll -noshadow -parallel none -xml results.xml
    rc=$?
    set -e
    python3 - <<'PY'
import xml.etree.ElementTree as E
a = E.parse("results.xml").getroot().find("assembly")
print(f"{a.get('passed')} passed, {a.get('failed')} failed, {a.get('skipped')} skipped")
PY
    exit $rc ;;
  start)
    dotnet build src/DiagrammaPsicrometrico.vbproj
    export PATH="$PWD/stubs:$PATH"
    cd src/bin/Debug/net48
    exec env -u LC_ALL LANG=it_IT.UTF-8 xvfb-run -a -s "-screen 0 1600x1000x24" mono DiagrammaPsicrometrico.exe ;;
esac
