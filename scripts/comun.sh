# Shared by start.sh and test.sh: builds, and starts the stand-ins on this machine.
set -e
RAIZ="$(cd "$(dirname "$0")/.." && pwd)"
DATOS="${DATOS:-$RAIZ/.datos}"
mkdir -p "$DATOS"
export LANG=es_PE.UTF-8 MONO_IOMAP=all
export EXCEL_EXPORT_DIR="${EXCEL_EXPORT_DIR:-$DATOS/excel}"
mkdir -p "$EXCEL_EXPORT_DIR"

construir() {
    dotnet build "$RAIZ/$1" -nologo -v q -clp:ErrorsOnly
}

# iniciar_sqlserver FILE.sqlite: starts the SQL Server stand-in on 127.0.0.1:1433 and waits for it.
iniciar_sqlserver() {
    construir stubs/SqlServer/SqlServer.vbproj
    local dll; dll="$(ls "$RAIZ"/stubs/SqlServer/bin/Debug/SqlServer.dll "$RAIZ"/stubs/SqlServer/bin/Debug/*/SqlServer.dll 2>/dev/null | head -1)"
    dotnet "$dll" --port 1433 --db "$1" \
        --script "$RAIZ/src/Database/BDTallerTemp.sql" > "$DATOS/sqlserver.log" 2>&1 &
    PID_SQL=$!
    esperar "$DATOS/sqlserver.log" $PID_SQL
}

# iniciar_servicios: starts the web services' stand-in on 127.0.0.1:8088 and waits for it.
iniciar_servicios() {
    construir stubs/Servicios/Servicios.vbproj
    dotnet "$RAIZ/stubs/Servicios/bin/Debug/Servicios.dll" --port 8088 > "$DATOS/servicios.log" 2>&1 &
    PID_WEB=$!
    esperar "$DATOS/servicios.log" $PID_WEB
}

esperar() {
    for _ in $(seq 1 100); do
        grep -q "^listo" "$1" 2>/dev/null && return 0
        kill -0 $2 2>/dev/null || { cat "$1"; return 1; }
        sleep 0.3
    done
    echo "sin respuesta: $1"; return 1
}

detener() {
    [ -n "$PID_SQL" ] && kill $PID_SQL 2>/dev/null || true
    [ -n "$PID_WEB" ] && kill $PID_WEB 2>/dev/null || true
}
trap detener EXIT

# con_pantalla CMD...: runs CMD on $DISPLAY, or on an Xvfb display when none is set.
con_pantalla() {
    if [ -n "$DISPLAY" ]; then "$@"; else xvfb-run -a -s "-screen 0 1366x768x24" "$@"; fi
}
