#!/bin/sh
# Sustituto (stand-in) de compartirDirectorio32.cmd, compartirDirectorio64.cmd,
# compartirDirectorio32XP.cmd y compartirDirectorio64XP.cmd, que el asistente de configuracion
# arranca desde la carpeta de instalacion. En Windows comparten esa carpeta en la red para los
# demas equipos; esta maquina no tiene red de Windows (recursos compartidos SMB), asi que la
# carpeta no se comparte y el script lo dice.
echo "$(basename "$0"): esta maquina no tiene red de Windows; la carpeta $(dirname "$0") no se comparte."
