# Sourced by example/run, tests/run and .ci/run: sets this machine up as the add-in's runs need it and
# starts the stand-ins that are not running yet. Stand-ins for: the registry (LANDMAN_REGISTRY, read by
# stubs/winapi), notepad and hh.exe (stubs/Viewer on PATH), a display (Xvfb), SQL Server (stubs/SqlServer
# on 127.0.0.1:$LANDMAN_SQL_PORT with the dictionary in $LANDMAN_SQL_DATA).
root=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
export MONO_IOMAP=all
export MONO_REGISTRY_PATH=${MONO_REGISTRY_PATH:-$root/.run/mono-registry}
export LANDMAN_REGISTRY=${LANDMAN_REGISTRY:-$root/.run/registry.ini}
export LANDMAN_SQL_PORT=${LANDMAN_SQL_PORT:-14330}
export LANDMAN_SQL_DATA=${LANDMAN_SQL_DATA:-$root/.run/landman.db}
export PATH="$root/stubs/Viewer/bin/Debug/net48:$PATH"
mkdir -p "$root/.run"

# The registry: the add-in's home folder is src/home of this checkout.
printf '[HKEY_LOCAL_MACHINE\\SOFTWARE\\SOLDAFEN-SOLUTION\\LANDMAN 2013]\nhome=%s\n' "$root/src/home" > "$LANDMAN_REGISTRY"

if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:91
  if ! pgrep -f "Xvfb :91" >/dev/null; then
    rm -f /tmp/.X11-unix/X91 /tmp/.X91-lock
    Xvfb :91 -screen 0 1280x1024x24 -nolisten tcp >"$root/.run/xvfb.log" 2>&1 &
    for _ in $(seq 50); do [ -e /tmp/.X11-unix/X91 ] && break; sleep 0.1; done
  fi
fi

if ! (exec 3<>"/dev/tcp/127.0.0.1/$LANDMAN_SQL_PORT") 2>/dev/null; then
  log="$root/.run/sqlserver-$LANDMAN_SQL_PORT.log"
  mono "$root/stubs/SqlServer/bin/Debug/net48/SqlServer.exe" "$LANDMAN_SQL_PORT" "$LANDMAN_SQL_DATA" \
    "$root/src/home/data/tdictionary.sql" ${LANDMAN_SQL_SEED:-} >"$log" 2>&1 &
  LANDMAN_SQL_PID=$!
  for _ in $(seq 100); do grep -q listening "$log" 2>/dev/null && break; sleep 0.1; done
  grep -q listening "$log" || { cat "$log" >&2; return 1 2>/dev/null || exit 1; }
fi
