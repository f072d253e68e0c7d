#!/usr/bin/env bash
# Starts ClienteEjemploFirma with its stand-ins: builds it, makes sure the test certificate is in
# the store, starts the OVCConsulta service stand-in on 127.0.0.1 (port OVC_PUERTO, 8765 by
# default), points the program at it through its config file and opens the window. The stand-in
# stops when the window closes.
set -euo pipefail
cd "$(dirname "$0")/.."
puerto=${OVC_PUERTO:-8765}
dotnet build stubs/OVCConsulta -v q -nologo
bash stubs/certificado.sh
mono stubs/OVCConsulta/bin/Debug/net48/OVCConsulta.exe "$puerto" &
servicio=$!
trap 'kill $servicio' EXIT
cat > src/bin/Debug/net48/ClienteEjemploFirma.exe.config <<CONFIG
<?xml version="1.0" encoding="utf-8"?>
<configuration>
  <appSettings>
    <add key="OVCConsulta.OVCConsulta" value="http://127.0.0.1:$puerto/ovcconsulta.asmx" />
  </appSettings>
</configuration>
CONFIG
mono src/bin/Debug/net48/ClienteEjemploFirma.exe
