#!/usr/bin/env bash
# Stand-in for the programs LogViewer starts: PowerShell, the Event Viewer, the mail client of a
# mailto: address and the browser of a web address. run.sh links it under those names on PATH.
# It prints the name it was started under and its arguments, and appends them to
# ${TMPDIR:-/tmp}/logviewer-programs.log.
line="$(basename "$0") $*"
echo "$line"
echo "$line" >> "${TMPDIR:-/tmp}/logviewer-programs.log"
