#!/usr/bin/env bash
# Compila la solución completa y ejecuta las pruebas (xunit bajo Mono).
# Termina con la línea "N passed, N failed"; sale con error si algo falla.
set -uo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
raiz=$(pwd)

dotnet build BelvoVio.sln -c Release -nologo -v q -clp:ErrorsOnly || { echo "la compilación falló"; exit 1; }

# MariaDB con db/, el sustituto de SQL Server y los de los servicios (servicios.sh).
bash servicios.sh iniciar || error_bd=1

paquetes=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
consola="$paquetes/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
mkdir -p tests/resultados
rm -f tests/resultados/*.xml
# Al cerrar un ensamblado, xunit agenda un Task.Delay(1) y descarga su dominio; si el hilo de los temporizadores de ese
# dominio los está ordenando (con los que deja SqlClient) cuando la descarga lo aborta, Mono da el aborto como una
# InvalidOperationException no controlada, la consola llama a Environment.Exit, que espera a la descarga, y la corrida
# no termina. Con legacyUnhandledExceptionPolicy en la configuración de Mono, esa excepción sólo termina su hilo.
sed 's#</configuration>#\t<legacyUnhandledExceptionPolicy enabled="1"/>\n</configuration>#' /etc/mono/config >tests/resultados/mono.config
error=0
# Una clase de pruebas a la vez: dos pantallas a la vez hacen caer la biblioteca gráfica de Mono (libgdiplus).
# Todas bajo un mismo servidor X, arrancado una vez para la vuelta (un xvfb-run por ensamblado no espera a que
# su Xvfb termine, y el siguiente podía quedarse sin pantalla) y sin reiniciarse cuando su último cliente se va
# (-noreset): un ensamblado que abre su pantalla mientras el servidor se reinicia no la abre.
xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" bash -c 'error=0
for dll in tests/*/bin/Release/net48/*.Tests.dll; do
  [ -f "$dll" ] || continue
  nombre=$(basename "$dll" .dll)
  mono --config tests/resultados/mono.config "$1" "$dll" -noshadow -parallel none -xml "tests/resultados/$nombre.xml" || error=1
done
exit $error' _ "$consola" || error=1

bash servicios.sh detener
[ -z "${error_bd:-}" ] || error=1

python3 - "$raiz/tests/resultados" "$error" <<'PY'
import glob, sys, xml.etree.ElementTree as ET
aprobadas = fallidas = 0
for f in glob.glob(sys.argv[1] + "/*.xml"):
    for a in ET.parse(f).getroot().iter("assembly"):
        aprobadas += int(a.get("passed", 0))
        fallidas += int(a.get("failed", 0)) + int(a.get("errors", 0))
print(f"{aprobadas} passed, {fallidas} failed")
sys.exit(1 if fallidas or sys.argv[2] != "0" else 0)
PY
