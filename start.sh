#!/usr/bin/env bash
# Builds the site, then serves http://localhost:8080/contactus.aspx: the SMTP server on
# localhost:2525 (each mail it receives is printed, and kept in .run/smtp.log), the FastCGI
# server for Mono and nginx. With arguments, runs them as a command once the page answers and
# stops with its exit code; else serves until stopped. Ending it stops what it started.
set -eu
cd "$(dirname "$0")"
dotnet build src/App.vbproj
mkdir -p .run
trap 'pkill -P $$ || true' EXIT
PYTHONUNBUFFERED=1 aiosmtpd -n -l localhost:2525 | tee .run/smtp.log &
fastcgi-mono-server4 /applications=/:"$PWD/src/" /socket=tcp:127.0.0.1:9000 &
nginx -p "$PWD/.run/" -e stderr -c "$PWD/nginx.conf" &
until curl -sf -o /dev/null http://localhost:8080/contactus.aspx; do sleep 1; done
echo "Serving http://localhost:8080/contactus.aspx"
if [ $# -gt 0 ]; then
    SMTP_LOG="$PWD/.run/smtp.log" "$@"
else
    wait
fi
