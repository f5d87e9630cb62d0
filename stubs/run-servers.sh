#!/usr/bin/env bash
# Starts what stands in for the module's outside servers, each only if it is not running yet:
# MariaDB (clinic database and SMS center, stubs/mariadb.sh), the SMS/Kakao gateway stand-in
# (SQL Server over TDS, stubs/Gateway), the itsms SOAP stand-in (stubs/ItSms) and a PDF printer.
set -euo pipefail
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
RUN="$ROOT/run"
GATEWAY_PORT=14330
ITSMS_PORT=18081
mkdir -p "$RUN"

bash "$ROOT/stubs/mariadb.sh"

# The printer: CUPS with its PDF printer (output under ~/PDF) as the default printer.
if command -v cupsd >/dev/null; then
    running() { lpstat -r 2>/dev/null | grep -q 'is running'; }   # lpstat -r exits 0 either way
    running || { cupsd; for _ in $(seq 50); do running && break; sleep 0.2; done; }
    lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
    lpadmin -d PDF
fi

listening() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

start() { # port, project, exe, arguments...
    local port=$1 proj=$2 exe=$3; shift 3
    if listening "$port"; then return 0; fi
    [ -f "$exe" ] || dotnet build "$proj" -nologo -v q >/dev/null
    nohup mono "$exe" "$@" >"$RUN/$(basename "$exe" .exe).log" 2>&1 &
    for _ in $(seq 50); do listening "$port" && return 0; sleep 0.2; done
    echo "$(basename "$exe") did not start" >&2; return 1
}

start $GATEWAY_PORT "$ROOT/stubs/Gateway/Gateway.vbproj" "$ROOT/stubs/Gateway/bin/Debug/SmsGateway.exe" \
    --port $GATEWAY_PORT --queue "$RUN/gateway-queue.txt" --user sms --password smspass
start $ITSMS_PORT "$ROOT/stubs/ItSms/ItSms.vbproj" "$ROOT/stubs/ItSms/bin/Debug/ItSmsService.exe" \
    --port $ITSMS_PORT --data "$ROOT/stubs/ItSms/sites.txt"
