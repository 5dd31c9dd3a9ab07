#!/usr/bin/env bash
# Starts the stand-ins from stubs/ on 127.0.0.1 (SQL Server, SOAP services, SMTP sink), then the program under
# Mono with the given mode (WSSM, NSSM, SSSM or SSMAdm), on Xvfb when there is no display. The stand-ins stop
# when the program ends. Their data (databases, SMS outbox, mails, LED and printer output) stays in run/.
set -euo pipefail
cd "$(dirname "$0")"
bin=001_JALDERIX/src/bin/Debug/net48
if [ ! -f "$bin/JALDERIX.exe" ]; then
    echo "JALDERIX.exe is not built yet: run ./build.sh first" >&2
    exit 1
fi
run=$PWD/run
mkdir -p "$run/mail/tmp" "$run/mail/new" "$run/mail/cur"   # the SMTP sink writes a Maildir
pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe --port 1433 --data "$run/sqldata" & pids+=($!)
mono stubs/WebServices/bin/Debug/net48/WebServices.exe 8731 "$run/sms_outbox.txt" & pids+=($!)
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox "$run/mail" & pids+=($!)
for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.2; done

export MONO_IOMAP=all API_COM_LOG="$run/api_com.log"
cd "$run"
if [ -n "${DISPLAY:-}" ]; then
    mono "../$bin/JALDERIX.exe" "$@"
else
    xvfb-run -a mono "../$bin/JALDERIX.exe" "$@"
fi
