#!/bin/bash
# Builds the program and its tests, starts the SQL Server replacement on a fresh store (and the
# mail server), runs the tests under Mono and Xvfb and prints "N passed, N failed".
set -u
cd "$(dirname "$0")/.."
export MONO_IOMAP=all LANG=tr_TR.UTF-8
dotnet build stubs/SqlServer -c Release -v q -nologo || exit 1
dotnet build tests/DrameVia.Tests.vbproj -v q -nologo || exit 1
work=$(mktemp -d)
# libgdiplus now and then ends mono with a native crash (a font freed twice while the finalizer
# runs), or leaves it hanging in its crash report: a run that gives no summary is made once more,
# on a fresh store.
for try in 1 2; do
    rm -rf "$work/test.db" "$work/mail"
    dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll 14331 "$work/test.db" db > "$work/sql.log" 2>&1 &
    sql=$!
    /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2526 -c aiosmtpd.handlers.Mailbox "$work/mail" > "$work/mail.log" 2>&1 &
    mail=$!
    for i in $(seq 1 100); do (exec 3<>/dev/tcp/127.0.0.1/14331) 2>/dev/null && break; sleep 0.3; done
    export DRAMEVIA_MAILDIR="$work/mail"
    timeout -k 10 900 xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe tests/bin/Debug/net48/DrameVia.Tests.dll -noshadow "$@" | tee "$work/out.txt"
    kill $sql $mail 2>/dev/null
    wait $sql $mail 2>/dev/null
    grep -qE "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" "$work/out.txt" && break
done
line=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" "$work/out.txt" | tail -1)
if [ -z "$line" ]; then echo "0 passed, 1 failed"; exit 1; fi
total=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/')
errors=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/')
failed=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
skipped=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
rm -rf "$work"
[ "$failed" = 0 ] && [ "$errors" = 0 ] && [ "$total" -gt 0 ]
