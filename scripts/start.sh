#!/bin/bash
# Starts MeltaRel with its stand-ins: ./scripts/start.sh
. "$(dirname "$0")/comun.sh"
construir src/MeltaRel.vbproj
iniciar_servicios
iniciar_sqlserver "$DATOS/BDTallerTemp.sqlite"
con_pantalla mono "$RAIZ/src/bin/Debug/MeltaRel.exe"
