#!/usr/bin/env bash
# Starts Invia Archivi with its stand-ins (needs a display). With --winrar it runs from stubs/, where WinRAR/Rar.exe is the WinRAR stand-in.
set -e
root=$(cd "$(dirname "$0")" && pwd)
bash "$root/stubs/up.sh"
[ "$1" = "--winrar" ] && cd "$root/stubs" || cd "$root"
MONO_IOMAP=all exec mono "$root/src/bin/Debug/net48/FRMInviaArchivi.exe"
