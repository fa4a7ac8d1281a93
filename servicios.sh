#!/usr/bin/env bash
# Levanta (iniciar) o detiene (detener) lo que necesitan las corridas y las pruebas: MariaDB con db/, el
# sustituto de SQL Server y los sustitutos de los servicios que llaman los programas. Los datos de MariaDB y
# las bitácoras quedan en una carpeta temporal, que iniciar imprime y detener borra; la solución ya compilada.
#   bash servicios.sh iniciar      bash servicios.sh detener
set -uo pipefail
cd "$(dirname "$0")"
raiz=$(pwd)
estado="$raiz/.servicios"   # la carpeta temporal de la corrida en curso

# Arranca un programa en segundo plano con su bitácora y su pid en la carpeta; espera a que abra su puerto.
arrancar() {
  local nombre=$1 puerto=$2; shift 2
  "$@" >"$dir_bd/$nombre.log" 2>&1 &
  echo $! >"$dir_bd/$nombre.pid"
  for _ in $(seq 120); do (exec 3<>/dev/tcp/127.0.0.1/$puerto) 2>/dev/null && break; sleep 0.5; done
}

case "${1:-}" in
iniciar)
  [ ! -f "$estado" ] || { echo "servicios: ya están arriba en $(cat "$estado") (bash servicios.sh detener)"; exit 1; }
  # --- servicios: inicio ---
  # MariaDB con un directorio de datos propio (puerto 3307), la base del proyecto (db/) y el
  # suplente de SQL Server (stubs/SqlServer) en 127.0.0.1:1433, al que apuntan los ajustes.
  dir_bd=$(mktemp -d /tmp/belvovio-bd.XXXXXX)
  echo "$dir_bd" >"$estado"
  mariadb-install-db --no-defaults --user=root --datadir="$dir_bd/datos" --auth-root-authentication-method=socket >"$dir_bd/instalacion.log" 2>&1
  mariadbd --no-defaults --user=root --datadir="$dir_bd/datos" --socket="$dir_bd/mysqld.sock" --port=3307 \
    --bind-address=127.0.0.1 --pid-file="$dir_bd/mysqld.pid" --tmpdir="$dir_bd" --character-set-server=utf8mb4 \
    --collation-server=utf8mb4_general_ci --lower-case-table-names=1 >"$dir_bd/mysqld.log" 2>&1 &
  for _ in $(seq 120); do mariadb-admin --socket="$dir_bd/mysqld.sock" -uroot ping >/dev/null 2>&1 && break; sleep 0.5; done
  error_bd=0
  for f in db/*.sql; do
    mariadb --default-character-set=utf8mb4 --socket="$dir_bd/mysqld.sock" -uroot <"$f" || { echo "db: falló $f"; error_bd=1; }
  done
  # Sustitutos de los proveedores de servicios electrónicos: SOAP (Datalogic, Prepago, 3V Digital y ServyTAE en
  # 127.0.0.1:8101-8104) y por socket (LDI en 3700, PagaTodo en 9096).
  arrancar servicios-soap 8104 mono stubs/ServiciosElectronicosSOAP/bin/Release/net48/ServiciosElectronicosSOAP.exe
  arrancar servicios-tcp 9096 mono stubs/ServiciosElectronicosTCP/bin/Release/net48/ServiciosElectronicosTCP.exe
  arrancar suplente 1433 mono stubs/SqlServer/bin/Release/net48/SqlServerSuplente.exe
  # El sustituto de Círculo de la Salud (stubs/CirculoDeLaSalud) en 127.0.0.1:8105, la dirección de su ajuste en 012.
  arrancar circulo 8105 mono stubs/CirculoDeLaSalud/bin/Release/net48/CirculoDeLaSalud.exe
  # Sustitutos de No Más Tickets, recetas electrónicas y consulta de medicamentos (8097 a 8100).
  arrancar servicios-externos 8100 mono stubs/ServiciosExternos/bin/Release/net48/ServiciosExternos.exe
  # El sustituto de los PAC (stubs/PAC) en 127.0.0.1:8111-8115, las direcciones de timbrado de 005.
  arrancar pac 8114 mono stubs/PAC/bin/Release/net48/PAC.exe
  # Los sustitutos del servicio de actualizaciones (8095, su carpeta según su ajuste) y del de activación (8096).
  arrancar actualizaciones 8095 mono stubs/ServicioActualizacion/bin/Release/net48/ServicioActualizacion.exe
  arrancar activacion 8096 mono stubs/ServicioActivacion/bin/Release/net48/ServicioActivacion.exe
  # --- servicios: fin ---
  echo "servicios arriba; datos y bitácoras en $dir_bd"
  exit $error_bd
  ;;
detener)
  [ -f "$estado" ] || { echo "servicios: no hay servicios arriba"; exit 0; }
  dir_bd=$(cat "$estado")
  # --- servicios: detener ---
  mariadb-admin --socket="$dir_bd/mysqld.sock" -uroot shutdown >/dev/null 2>&1 || kill "$(cat "$dir_bd/mysqld.pid")" 2>/dev/null
  for p in "$dir_bd"/*.pid; do kill "$(cat "$p")" 2>/dev/null; done
  for p in "$dir_bd"/*.pid; do while kill -0 "$(cat "$p")" 2>/dev/null; do sleep 0.2; done; done
  rm -rf "$dir_bd" "$estado"
  # --- servicios: detener fin ---
  echo "servicios detenidos"
  ;;
*)
  echo "uso: bash servicios.sh iniciar|detener"; exit 2
  ;;
esac
