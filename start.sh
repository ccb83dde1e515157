#!/bin/bash
# Builds Bank Statement 2.0, makes its database where it is missing (the installer's step,
# 001_BankStatement20/setup.sh) and starts the program under Mono, on a display.
# ARTIFACTS=<dir> builds with --artifacts-path <dir> instead of into the source tree.
set -e
cd "$(dirname "$0")"
root=$(pwd)
proj=001_BankStatement20/src/BankStatement20.vbproj
if [ -n "$ARTIFACTS" ]; then
    dotnet build "$proj" -v q -nologo -clp:ErrorsOnly --artifacts-path "$ARTIFACTS"
    out="$ARTIFACTS/bin/BankStatement20/debug"
else
    dotnet build "$proj" -v q -nologo -clp:ErrorsOnly
    out=001_BankStatement20/src/bin/Debug/net48
fi
001_BankStatement20/setup.sh "$out"

# Stand-ins for outside programs (the README names them).
export PATH="$root/stubs:$PATH"

# Printing goes to CUPS's PDF printer, where CUPS and cups-pdf are installed.
if command -v cupsd >/dev/null; then
    pgrep -x cupsd >/dev/null || { cupsd && sleep 1; }
    if [ -e /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd ] && ! lpstat -p PDF >/dev/null 2>&1; then
        lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd || true
    fi
    lpstat -p PDF >/dev/null 2>&1 && lpoptions -d PDF >/dev/null || true
fi

if [ -z "$DISPLAY" ]; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    export DISPLAY=:99
    sleep 1
fi

cd "$out"
LANG=en_US.UTF-8 MONO_IOMAP=all exec mono BankStatement20.exe
