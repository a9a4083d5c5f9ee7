#!/bin/sh
# Starts the SMTP sink (Program.cs) on 127.0.0.1:${SMTP_PORT:-2525}; each message it receives is kept as
# an .eml file in ${SMTP_STATE:-/tmp/fenleren-smtp}/mail. Point the program at it with the app setting
# SmtpServidor or the environment variable SMTP_SERVIDOR, e.g. SMTP_SERVIDOR=127.0.0.1:2525
# Stop it with: kill $(cat ${SMTP_STATE:-/tmp/fenleren-smtp}/sink.pid)
set -e
dir=$(cd "$(dirname "$0")" && pwd)
state=${SMTP_STATE:-/tmp/fenleren-smtp}
port=${SMTP_PORT:-2525}
mkdir -p "$state/mail"
dotnet build "$dir/SmtpSink.csproj" -c Release -o "$state/bin" -v q -nologo >/dev/null
dotnet "$state/bin/SmtpSink.dll" --port "$port" --dir "$state/mail" >"$state/sink.log" 2>&1 &
echo $! >"$state/sink.pid"
i=0
until grep -q listening "$state/sink.log" 2>/dev/null; do
  i=$((i + 1)); [ $i -gt 100 ] && { cat "$state/sink.log"; exit 1; }; sleep 0.1
done
echo "SMTP sink on 127.0.0.1:$port (pid $(cat "$state/sink.pid"), messages in $state/mail)"
