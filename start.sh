#!/usr/bin/env bash
# Builds and starts the program with Mono, on the display or, where there is none, under xvfb-run.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/EvreRen.vbproj -nologo -v q
# Windows always has the Run key that "start with Windows" writes to; Mono's registry lacks it.
mkdir -p "$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run"
# stubs/fonts.conf gives the Windows fonts 宋体 and 黑体, which the forms ask for, a stand-in.
export MONO_IOMAP=all PATH="$PWD/stubs/bin:$PATH" FONTCONFIG_FILE="$PWD/stubs/fonts.conf"
run=(mono src/bin/Debug/net48/EvreRen.exe)
if [ -n "${DISPLAY:-}" ]; then
    exec "${run[@]}"
else
    exec xvfb-run -a "${run[@]}"
fi
