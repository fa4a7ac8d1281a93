#!/bin/sh
# Sustituto (stand-in) de comandosSQL.cmd, que el asistente de configuracion arranca al instalar la
# base de datos: en Windows habilita en SQL Server Express las caracteristicas que lista
# caracteristicasSQL.xml (primer argumento) y deja su bitacora en features.log (segundo). Aqui
# SQL Server es el suplente (stubs/SqlServer), que no se configura con este archivo: el script lo
# dice y anota en la bitacora lo que pide el archivo. Las rutas llegan como las escribe Windows.
xml=$(printf '%s' "$1" | tr '\\' '/')
bitacora=$(printf '%s' "$2" | tr '\\' '/')
{
  echo "comandosSQL.cmd: SQL Server en esta maquina es el suplente (stubs/SqlServer); no se instala ni se habilita ninguna caracteristica."
  echo "Caracteristicas que pide $xml:"
  sed -n 's/.*<caracteristica nombre="\([^"]*\)" valor="\([^"]*\)".*/  \1: \2/p' "$xml"
} | tee "$bitacora"
