#!/usr/bin/env bash
# Starts LogViewer: builds src, sets up the printer stand-in, puts the program stand-in first on
# PATH under the names the program starts, and runs LogViewer.exe with mono on the caller's display.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
dotnet build "$here/../src" -nologo -v q
bash "$here/printer.sh" || echo "run.sh: no printer stand-in (it needs root and cups-daemon)" >&2
bin="$(mktemp -d)"
for name in powershell.exe eventvwr.exe mailto:info@logtool.example www.logtool.example; do
    ln -s "$here/program.sh" "$bin/$name"
done
export PATH="$bin:$PATH"
exec mono "$here/../src/bin/Debug/net48/LogViewer.exe" "$@"
