#!/usr/bin/env bash
# Starts Copywriter: builds it, makes its data tree C:/Copywriter_data/... below the working
# folder (as an installer would), puts the stand-ins of stubs/ on PATH and runs it under mono,
# on the desktop's display, or under xvfb-run where there is none.
set -e
here=$(cd "$(dirname "$0")" && pwd)
dotnet build -nologo -v q "$here/src/Copywriter.vbproj" >/dev/null
home="${COPYWRITER_HOME:-$HOME/Copywriter}"
for d in electronic/library electronic_images Temp categories books images; do
  mkdir -p "$home/C:/Copywriter_data/$d"
done
cd "$home"
export MONO_IOMAP=all PATH="$here/stubs:$PATH"
if [ -n "${DISPLAY:-}" ]; then
  exec mono "$here/src/bin/Debug/net48/Copywriter.exe"
else
  exec xvfb-run -a mono "$here/src/bin/Debug/net48/Copywriter.exe"
fi
