#!/usr/bin/env bash
# Compila la solución completa y ejecuta las pruebas (xunit bajo Mono).
# Termina con la línea "N passed, N failed"; sale con error si algo falla.
set -uo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all
raiz=$(pwd)

dotnet build BelvoVio.sln -c Release -nologo -v q -clp:ErrorsOnly || { echo "la compilación falló"; exit 1; }

# --- servicios: inicio ---
# MariaDB con un directorio de datos propio (puerto 3307), la base del proyecto (db/) y el
# suplente de SQL Server (stubs/SqlServer) en 127.0.0.1:1433, al que apuntan los ajustes.
dir_bd=$(mktemp -d /tmp/belvovio-bd.XXXXXX)
mariadb-install-db --no-defaults --user=root --datadir="$dir_bd/datos" --auth-root-authentication-method=socket >"$dir_bd/instalacion.log" 2>&1
mariadbd --no-defaults --user=root --datadir="$dir_bd/datos" --socket="$dir_bd/mysqld.sock" --port=3307 \
  --bind-address=127.0.0.1 --pid-file="$dir_bd/mysqld.pid" --tmpdir="$dir_bd" --character-set-server=utf8mb4 \
  --collation-server=utf8mb4_general_ci --lower-case-table-names=1 >"$dir_bd/mysqld.log" 2>&1 &
pid_mariadb=$!
for _ in $(seq 120); do mariadb-admin --socket="$dir_bd/mysqld.sock" -uroot ping >/dev/null 2>&1 && break; sleep 0.5; done
for f in db/*.sql; do
  mariadb --default-character-set=utf8mb4 --socket="$dir_bd/mysqld.sock" -uroot <"$f" || { echo "db: falló $f"; error_bd=1; }
done
# Sustitutos de los proveedores de servicios electrónicos: SOAP (Datalogic, Prepago, 3V Digital y ServyTAE en
# 127.0.0.1:8101-8104) y por socket (LDI en 3700, PagaTodo en 9096).
mono stubs/ServiciosElectronicosSOAP/bin/Release/net48/ServiciosElectronicosSOAP.exe >"$dir_bd/servicios-soap.log" 2>&1 &
pid_soap=$!
mono stubs/ServiciosElectronicosTCP/bin/Release/net48/ServiciosElectronicosTCP.exe >"$dir_bd/servicios-tcp.log" 2>&1 &
pid_tcp=$!
for _ in $(seq 120); do (exec 3<>/dev/tcp/127.0.0.1/8104 && exec 4<>/dev/tcp/127.0.0.1/9096) 2>/dev/null && break; sleep 0.5; done
mono stubs/SqlServer/bin/Release/net48/SqlServerSuplente.exe >"$dir_bd/suplente.log" 2>&1 &
pid_suplente=$!
for _ in $(seq 120); do (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 0.5; done
# El sustituto de Círculo de la Salud (stubs/CirculoDeLaSalud) en 127.0.0.1:8105, la dirección de su ajuste en 012.
mono stubs/CirculoDeLaSalud/bin/Release/net48/CirculoDeLaSalud.exe >"$dir_bd/circulo.log" 2>&1 &
pid_circulo=$!
for _ in $(seq 120); do (exec 3<>/dev/tcp/127.0.0.1/8105) 2>/dev/null && break; sleep 0.5; done
# Sustitutos de No Más Tickets, recetas electrónicas y consulta de medicamentos (8097 a 8100).
mono stubs/ServiciosExternos/bin/Release/net48/ServiciosExternos.exe >"$dir_bd/servicios-externos.log" 2>&1 &
pid_servicios=$!
for _ in $(seq 120); do (exec 3<>/dev/tcp/127.0.0.1/8100) 2>/dev/null && break; sleep 0.5; done
# El sustituto de los PAC (stubs/PAC) en 127.0.0.1:8111-8115, las direcciones de timbrado de 005.
mono stubs/PAC/bin/Release/net48/PAC.exe >"$dir_bd/pac.log" 2>&1 &
pid_pac=$!
for _ in $(seq 120); do (exec 3<>/dev/tcp/127.0.0.1/8114) 2>/dev/null && break; sleep 0.5; done
# --- servicios: fin ---

paquetes=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
consola="$paquetes/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
mkdir -p tests/resultados
rm -f tests/resultados/*.xml
error=0
for dll in tests/*/bin/Release/net48/*.Tests.dll; do
  [ -f "$dll" ] || continue
  nombre=$(basename "$dll" .dll)
  xvfb-run -a mono "$consola" "$dll" -noshadow -xml "tests/resultados/$nombre.xml" || error=1
done

# --- servicios: detener ---
kill "$pid_suplente" "$pid_servicios" "$pid_pac" 2>/dev/null
kill "$pid_circulo" 2>/dev/null; wait "$pid_circulo" 2>/dev/null
mariadb-admin --socket="$dir_bd/mysqld.sock" -uroot shutdown >/dev/null 2>&1 || kill "$pid_mariadb" 2>/dev/null
wait "$pid_suplente" "$pid_servicios" "$pid_pac" "$pid_mariadb" 2>/dev/null
[ -z "${error_bd:-}" ] || error=1
rm -rf "$dir_bd"
kill "$pid_soap" "$pid_tcp" 2>/dev/null; wait "$pid_soap" "$pid_tcp" 2>/dev/null
# --- servicios: detener fin ---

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
