#!/usr/bin/env bash
# Builds every part and runs every test, with the stand-ins in stubs/ running on local ports.
set -euo pipefail
cd "$(dirname "$0")"
work=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null || true; rm -rf "$work"' EXIT

python3 stubs/sqlserver/tds_server.py 14330 "$work/test.db" sql/schema.sql tests/rows.sql &
mkdir "$work/web"
python3 stubs/website/website.py 14331 "$work/web" &
python3 stubs/insurer/insurer.py 14332 &
export BACKEND_TEST_DB="Server=127.0.0.1,14330;User ID=test;Password=test;Encrypt=False"
export BACKEND_TEST_WEB="http://127.0.0.1:14331"
export BACKEND_TEST_WEB_FOLDER="$work/web"
for port in 14330 14331 14332; do
  for i in $(seq 50); do (echo > /dev/tcp/127.0.0.1/$port) 2>/dev/null && break; sleep 0.2; done
done

export MONO_EVENTLOG_TYPE="local:$work/eventlog"
xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" dotnet test Backend.slnx --blame-hang-timeout 5m --blame-hang-dump-type none
