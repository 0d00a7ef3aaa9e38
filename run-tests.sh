#!/bin/bash
# Builds the whole solution and runs every test project under Mono, inside xvfb-run.
# Starts the hosts the tests use first and stops them at the end.
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build BackEnd.slnx -c Release -nologo -v q
PIDS=()
cleanup() { for p in "${PIDS[@]}"; do kill "$p" 2>/dev/null || true; done; }
trap cleanup EXIT
# --- hosts used by the tests (each stand-in is named in the README) ---
# SQL Server stand-in (stubs/SqlServer) on 127.0.0.1:14330, fresh data folder each run
SQLDATA=$(mktemp -d)
mono stubs/SqlServer/bin/Release/SqlServerStandIn.exe --port 14330 --sa-password 'StandIn#2024' --data "$SQLDATA" & PIDS+=($!)
for i in $(seq 100); do (exec 3<>/dev/tcp/127.0.0.1/14330) 2>/dev/null && break; sleep 0.2; done
# SMTP server for 005's mail tests: Debian's aiosmtpd on 127.0.0.1:25, saving each message to a Maildir
export TALNOTEC_MAILDIR="$PWD/out/talnotec-mail"; mkdir -p "$TALNOTEC_MAILDIR"/{cur,new,tmp}
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox "$TALNOTEC_MAILDIR" & PIDS+=($!)
for i in $(seq 100); do (exec 3<>/dev/tcp/127.0.0.1/25) 2>/dev/null && break; sleep 0.2; done
# Lock server stand-in (stubs/LockServer) on 127.0.0.1:18080, with the keys of 006's encoded-body tests
export LOCKSERVER_STANDIN_PORT=18080
mono stubs/LockServer/bin/Release/LockServerStandIn.exe --port $LOCKSERVER_STANDIN_PORT --client-keys reader-key-16byt,writer-key-16byt,init-vector-16by & PIDS+=($!)
for i in $(seq 100); do (exec 3<>/dev/tcp/127.0.0.1/$LOCKSERVER_STANDIN_PORT) 2>/dev/null && break; sleep 0.2; done
# Printer for the report parts: Debian's cupsd (started only if none runs) with a CUPS-PDF queue "PDF" as the
# default printer; a printed job lands as a PDF file in the user's ~/PDF
lpstat -r 2>/dev/null | grep -qx "scheduler is running" || { /usr/sbin/cupsd -f & PIDS+=($!); }
for i in $(seq 100); do lpstat -r 2>/dev/null | grep -qx "scheduler is running" && break; sleep 0.2; done
lpstat -v PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd -E
lpadmin -d PDF
for i in $(seq 100); do lpstat -a PDF 2>/dev/null | grep -q accepting && break; sleep 0.2; done
# --- end of hosts ---
RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
mkdir -p out
rc=0
xvfb-run -a mono "$RUNNER" $(ls tests/*/bin/Release/*.Tests.dll) -parallel none -xml out/tests.xml || rc=$?
python3 -c 'import sys, xml.etree.ElementTree as E; a = E.parse(sys.argv[1]).getroot().findall("assembly"); print("%d passed, %d failed, %d skipped" % tuple(sum(int(x.get(k)) for x in a) for k in ("passed", "failed", "skipped")))' out/tests.xml
exit $rc
