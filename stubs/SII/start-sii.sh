#!/bin/sh
# Starts the SII stand-in (Program.cs) on https://127.0.0.1:${SII_PORT:-8443} and lets Mono trust its
# self-signed certificate (copied into the user's BTLS trust store, where Mono's TLS looks). Point the program at it with the app setting SiiServidor
# or the environment variable SII_SERVIDOR, e.g. SII_SERVIDOR=https://127.0.0.1:8443
# Stop it with: kill $(cat ${SII_STATE:-/tmp/fenleren-sii}/standin.pid)
set -e
dir=$(cd "$(dirname "$0")" && pwd)
state=${SII_STATE:-/tmp/fenleren-sii}
port=${SII_PORT:-8443}
mkdir -p "$state"
dotnet build "$dir/SiiStandIn.csproj" -c Release -o "$state/bin" -v q -nologo >/dev/null
dotnet "$state/bin/SiiStandIn.dll" --port "$port" --cert "$state/standin.pfx" --pem "$state/standin.crt" --store "$state/registros.txt" >"$state/standin.log" 2>&1 &
echo $! >"$state/standin.pid"
i=0
until grep -q listening "$state/standin.log" 2>/dev/null; do
  i=$((i + 1)); [ $i -gt 100 ] && { cat "$state/standin.log"; exit 1; }; sleep 0.1
done
trust="$HOME/.config/.mono/new-certs/Trust"
mkdir -p "$trust"
cp "$state/standin.crt" "$trust/$(openssl x509 -noout -subject_hash -in "$state/standin.crt").0"
echo "SII stand-in on https://127.0.0.1:$port (pid $(cat "$state/standin.pid"), log $state/standin.log)"
