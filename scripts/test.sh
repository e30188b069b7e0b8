#!/bin/bash
# Builds and runs the tests against fresh stand-ins: ./scripts/test.sh
. "$(dirname "$0")/comun.sh"
construir tests/MeltaRel.Tests.vbproj
rm -f "$DATOS/prueba.sqlite" "$EXCEL_EXPORT_DIR"/*.csv
iniciar_servicios
iniciar_sqlserver "$DATOS/prueba.sqlite"
CONSOLA="$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)"
cd "$RAIZ/tests/bin/Debug"
set +e
con_pantalla mono "$CONSOLA" MeltaRel.Tests.dll -noshadow -parallel none "$@" 2>&1 | tee "$DATOS/pruebas.log" &
# Mono at times hangs unloading the tests' domain after the last test: the runner is ended 30 s after "Finished"
espera=0
while kill -0 $! 2>/dev/null; do
    grep -qs "^  Finished:" "$DATOS/pruebas.log" && espera=$((espera + 1))
    [ $espera -gt 30 ] && pkill -f "xunit.console.exe MeltaRel.Tests.dll"
    sleep 1
done
grep -q "^  Finished:" "$DATOS/pruebas.log" && ! grep -q -E "\[FAIL\]|Catastrophic|Failed: [1-9]|Errors: [1-9]" "$DATOS/pruebas.log"
rc=$?
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$DATOS/pruebas.log" |
    awk '{ printf "%d passed, %d failed, %d skipped\n", $1-$2-$3-$4, $2+$3, $4 }'
exit $rc
