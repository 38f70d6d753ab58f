#!/usr/bin/env bash
# Builds the program, the stand-ins and the tests, then runs the tests under Xvfb.
# Extra arguments go to the xunit runner (e.g. -class MineVia.Tests.GetTraceTests).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/MineVia.Tests/MineVia.Tests.vbproj -nologo -v q
# Printing goes through CUPS: with CUPS and cups-pdf installed, a private cupsd on a socket of its
# own gives the tests a default printer "PDF", which writes each job into ~/PDF as a PDF file.
if [ -x /usr/sbin/cupsd ] && [ -e /usr/lib/cups/backend/cups-pdf ]; then
  cups=$(mktemp -d) && chmod 755 "$cups"
  printf 'Listen %s/cups.sock\nBrowsing Off\nWebInterface No\n<Location />\nOrder allow,deny\nAllow all\n</Location>\n<Policy default>\n<Limit All>\nOrder deny,allow\n</Limit>\n</Policy>\n' "$cups" >"$cups/cupsd.conf"
  printf 'ServerRoot %s\nRequestRoot %s/spool\nCacheDir %s\nStateDir %s\nErrorLog %s/error_log\nPageLog %s/page_log\nServerBin /usr/lib/cups\nDataDir /usr/share/cups\n' "$cups" "$cups" "$cups" "$cups" "$cups" "$cups" >"$cups/cups-files.conf"
  /usr/sbin/cupsd -f -c "$cups/cupsd.conf" -s "$cups/cups-files.conf" &
  cupsd=$!
  trap 'set +e; kill $cupsd; wait $cupsd; rm -rf "$cups"' EXIT
  export CUPS_SERVER=$cups/cups.sock
  for _ in $(seq 50); do [ -S "$CUPS_SERVER" ] && break; sleep 0.1; done
  lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null && lpadmin -d PDF || true
fi
runner=$(find ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472 -name xunit.console.exe)
log=$(mktemp)
status=0
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1600x900x24" \
  mono "$runner" tests/MineVia.Tests/bin/Debug/net48/MineVia.Tests.dll -parallel none -noshadow "$@" | tee "$log" || status=$?
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" |
  while read -r total errors failed skipped; do
    echo "$((total - failed - skipped)) passed, $((failed + errors)) failed, $skipped skipped"
  done
rm -f "$log"
exit $status
