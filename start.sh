#!/bin/bash
# Starts the SQL Server replacement (store data/drame.db, made from db/ on the first start), the
# mail server and the program. Without a display it runs under Xvfb.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all LANG=tr_TR.UTF-8
dotnet build stubs/SqlServer -c Release -v q -nologo || exit 1
dotnet build src/DrameVia.vbproj -v q -nologo || exit 1
mkdir -p data
dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll 14330 data/drame.db db > data/sql.log 2>&1 &
sql=$!
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox data/mail > data/mail.log 2>&1 &
mail=$!
for i in $(seq 1 100); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.3; done
if [ -n "${DISPLAY:-}" ]; then mono src/bin/Debug/net48/DrameVia.exe; else xvfb-run -a mono src/bin/Debug/net48/DrameVia.exe; fi
kill $sql $mail 2>/dev/null
