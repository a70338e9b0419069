#!/usr/bin/env bash
# Builds the program, its library, the stand-in and the tests, then runs the tests under Mono
# on a display of their own, with a fresh home folder; ends with "N passed, N failed".
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/LetturaRapida.Tests -nologo -v quiet
pacchetti=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
casa=$(mktemp -d)
set +e
HOME="$casa" MONO_IOMAP=all xvfb-run -a mono "$pacchetti/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/LetturaRapida.Tests/bin/Debug/net48/LetturaRapida.Tests.dll -noshadow -parallel none 2>&1 | grep -v '^ALSA' | tee "$casa.log"
esito=${PIPESTATUS[0]}
set -e
riga=$(grep -o 'Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*' "$casa.log" | tail -n 1)
read -r totale errori falliti saltati <<< "$(echo "$riga" | tr -dc '0-9 ' | tr -s ' ')"
echo "$((totale - errori - falliti - saltati)) passed, $((errori + falliti)) failed, $saltati skipped"
exit "$esito"
