#!/usr/bin/env bash
# Builds VCAD and runs it on this machine, against its own MariaDB server and the website stand-in.
#   bash run.sh test    runs the tests under Mono with Xvfb; exits non-zero when a test fails
#   bash run.sh start   starts the program
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD
CMD=${1:-}
DB_PORT=3306
WEB_PORT=8089
case "$CMD" in test|start) ;; *) echo "usage: bash run.sh test|start" >&2; exit 2 ;; esac

# What the program needs here: Mono with Windows Forms, Xvfb and a MariaDB server.
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v Xvfb >/dev/null || need+=(xvfb)
command -v mariadbd >/dev/null || need+=(mariadb-server)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi

RUN=$(mktemp -d)
PIDS=()
cleanup() {
  for p in "${PIDS[@]}"; do kill "$p" 2>/dev/null || true; done
  wait 2>/dev/null || true
  rm -rf "$RUN"
}
trap cleanup EXIT

if [ "$CMD" = test ]; then
  dotnet build tests/VCAD.Tests.vbproj -c Release -nologo -v q
else
  dotnet build src/VCAD.vbproj -c Release -nologo -v q
fi
dotnet build stubs/website/website.vbproj -c Release -nologo -v q -o "$RUN/website"

# MariaDB from a fresh data folder on 127.0.0.1, with the schema, the public account (vcad) and
# root with an empty password for the user's own database settings.
mariadb-install-db --no-defaults --datadir="$RUN/db" --user="$(id -un)" \
  --auth-root-authentication-method=normal --skip-test-db >/dev/null
mariadbd --no-defaults --datadir="$RUN/db" --socket="$RUN/db.sock" --pid-file="$RUN/db.pid" \
  --bind-address=127.0.0.1 --port=$DB_PORT --user="$(id -un)" --skip-log-error >"$RUN/db.log" 2>&1 &
PIDS+=($!)
for _ in $(seq 60); do
  mariadb-admin --no-defaults --socket="$RUN/db.sock" -uroot ping >/dev/null 2>&1 && break
  sleep 1
done
sql() { mariadb --no-defaults --socket="$RUN/db.sock" -uroot "$@"; }
sql -e "CREATE DATABASE vcad;
  CREATE USER 'vcad'@'localhost' IDENTIFIED BY 'YOUR_DB_PASSWORD';
  CREATE USER 'vcad'@'127.0.0.1' IDENTIFIED BY 'YOUR_DB_PASSWORD';
  GRANT ALL ON vcad.* TO 'vcad'@'localhost';
  GRANT ALL ON vcad.* TO 'vcad'@'127.0.0.1';
  CREATE USER IF NOT EXISTS 'root'@'127.0.0.1';
  GRANT ALL ON *.* TO 'root'@'127.0.0.1' WITH GRANT OPTION;"
sql vcad < src/schema.sql

# The website stand-in: the tests get a copy of its files to change, the program the files themselves.
WEB=$ROOT/stubs/website
if [ "$CMD" = test ]; then cp -r stubs/website/VCAD "$RUN/"; WEB=$RUN; fi
mono "$RUN/website/website.exe" $WEB_PORT "$WEB" >"$RUN/website.log" 2>&1 &
PIDS+=($!)
for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$WEB_PORT) 2>/dev/null && break; sleep 0.2; done
export http_proxy=http://127.0.0.1:$WEB_PORT

if [ -z "${DISPLAY:-}" ] || [ "$CMD" = test ]; then
  Xvfb -displayfd 3 -screen 0 1280x800x24 -nolisten tcp 3>"$RUN/display" >/dev/null 2>&1 &
  PIDS+=($!)
  for _ in $(seq 100); do [ -s "$RUN/display" ] && break; sleep 0.1; done
  export DISPLAY=:$(cat "$RUN/display")
fi

if [ "$CMD" = test ]; then
  PKGS=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
  export VCAD_WEB_ROOT=$RUN
  status=0
  mono "$PKGS/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Release/net48/VCAD.Tests.dll -parallel none -noshadow -xml "$RUN/results.xml" || status=$?
  passed=$(grep -o 'passed="[0-9]*"' "$RUN/results.xml" | head -1 | tr -dc 0-9)
  failed=$(grep -o 'failed="[0-9]*"' "$RUN/results.xml" | head -1 | tr -dc 0-9)
  echo "tests: ${passed:-0} passed, ${failed:-0} failed"
  exit $status
else
  EXE=$ROOT/src/bin/Release/net48/VCAD.exe
  SETTINGS=(pdh=127.0.0.1 dh=127.0.0.1 dn=vcad)
  for s in "${SETTINGS[@]}"; do
    sed -i "/name=\"${s%%=*}\"/,/<\/setting>/ s|<value.*|<value>${s#*=}</value>|" "$EXE.config"
  done
  # Mono takes no user-setting values from VCAD.exe.config, only from the user.config that the
  # program saves (its folder is named after the SHA-1 of the program's location). Mono saves an
  # empty userSettings over it, so it is written afresh on every start.
  HASH=$(printf %s "file://$EXE" | sha1sum | cut -c1-40)
  USERCFG=${XDG_DATA_HOME:-$HOME/.local/share}/VCAD/VCAD.exe_Url_$HASH/user.config
  mkdir -p "$(dirname "$USERCFG")"
  {
    echo '<?xml version="1.0" encoding="utf-8"?>'
    echo '<configuration><userSettings><VCAD.My.MySettings>'
    for s in "${SETTINGS[@]}"; do
      echo "<setting name=\"${s%%=*}\" serializeAs=\"String\"><value>${s#*=}</value></setting>"
    done
    echo '</VCAD.My.MySettings></userSettings></configuration>'
  } >"$USERCFG"
  mono "$EXE"
fi
