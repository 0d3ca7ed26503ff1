#!/usr/bin/env bash
# Starts Copywriter: builds it, makes its data tree C:/Copywriter_data/... below the working
# folder (as an installer would), puts the stand-ins of stubs/ on PATH (and winpaths.so in
# LD_PRELOAD) and runs it under mono,
# on the desktop's display, or under xvfb-run where there is none.
set -e
here=$(cd "$(dirname "$0")" && pwd)
dotnet build -nologo -v q "$here/src/Copywriter.vbproj" >/dev/null
gcc -shared -fPIC -o "$here/src/bin/winpaths.so" "$here/stubs/winpaths.c" -ldl
home="${COPYWRITER_HOME:-$HOME/Copywriter}"
for d in electronic/library electronic_images Temp categories books images; do
  mkdir -p "$home/C:/Copywriter_data/$d"
done
cd "$home"
export MONO_IOMAP=all PATH="$here/stubs:$PATH"
run=(env LD_PRELOAD="$here/src/bin/winpaths.so" mono "$here/src/bin/Debug/net48/Copywriter.exe")
if [ -n "${DISPLAY:-}" ]; then
  exec "${run[@]}"
else
  exec xvfb-run -a "${run[@]}"
fi
