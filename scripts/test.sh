#!/bin/bash
# Builds and runs the tests against fresh stand-ins: ./scripts/test.sh
. "$(dirname "$0")/comun.sh"
construir tests/MeltaRel.Tests.vbproj
rm -f "$DATOS/prueba.sqlite"
iniciar_sqlserver "$DATOS/prueba.sqlite"
CONSOLA="$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)"
cd "$RAIZ/tests/bin/Debug"
con_pantalla mono "$CONSOLA" MeltaRel.Tests.dll -noshadow -parallel none "$@"
