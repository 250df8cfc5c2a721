#!/usr/bin/env bash
# Builds DraveTia and the stand-in services, starts the stand-in on stubs/sample, lays out an
# install folder with DraveTia.exe, its config pointed at the stand-in, 7z.exe and the programs
# started at hand-over, and runs DraveTia there. Needs an X display (or run it under xvfb-run -a).
#   bash stubs/start.sh [INSTALL_FOLDER] [IDPaqueteDescarga]
set -euo pipefail
stubs=$(cd "$(dirname "$0")" && pwd)
destino=${1:-/tmp/DraveTia}
salida="$stubs/bin/Debug/net48"

dotnet build "$stubs/Servicios.vbproj" > /dev/null
exec 3< <(exec mono "$salida/Servicios.exe" "$stubs/sample")
servicio=$!
trap 'kill $servicio' EXIT
read -r direccion <&3
echo "Stand-in ArchivosService: $direccion"
cat <&3 &

mkdir -p "$destino"
cp "$salida/DraveTia.exe" "$stubs/7z.exe" "$destino/"
cp "$stubs/ProgramaActualizado.sh" "$destino/BackupStudioFormsCliente.exe"
cp "$stubs/ProgramaActualizado.sh" "$destino/BackupStudioForms.exe"
sed -e "s#<value>0</value>#<value>${2:-1}</value>#" \
    -e "s#https://servicios.example/Archivos/V1/ArchivosService.svc#$direccion#" \
    "$salida/DraveTia.exe.config" > "$destino/DraveTia.exe.config"
cd "$destino"
mono DraveTia.exe
