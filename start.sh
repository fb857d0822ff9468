#!/usr/bin/env bash
# Builds the control panel if needed and starts GalnoRo.exe under Mono from its output folder,
# where it reads CCIVSettings.ini and writes settings.rensazo and its logs. Arguments pass through
# (-debug, -devicename=NAME); so do the device stand-in's settings CCV_DEVICE, CCV_DEVICE_READINGS
# and CCV_DEVICE_LOG (see README.md).
set -e
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/src/GalnoRo.vbproj" -nologo -v quiet >/dev/null
# The program runs from its output folder, so file settings given as relative paths are made whole.
for v in CCV_DEVICE_READINGS CCV_DEVICE_LOG; do
  [ -n "${!v}" ] && export "$v=$(realpath -m "${!v}")"
done
# What Windows always has and Mono lacks: the per-user Run key (run on start-up) and xdg-open (Help).
mkdir -p "$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run"
command -v xdg-open >/dev/null || apt-get install -y xdg-utils >/dev/null || echo "Help needs xdg-open: apt-get install xdg-utils" >&2
cd "$here/src/bin/Debug/net48"
export MONO_IOMAP=all
exec mono GalnoRo.exe "$@"
