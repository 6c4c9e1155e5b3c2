#!/usr/bin/env bash
# ./run.sh       builds what is not built and starts the program under Mono with the stand-ins
#                from stubs/ (needs a display: see README.md).
# ./run.sh test  builds and runs the tests, on a virtual display of its own when none is set.
set -e
root=$(cd "$(dirname "$0")" && pwd)
config=Debug

# The user32/gdi32 stand-in and the Mono config that sends the program's calls to it.
lib=$root/stubs/win32/libwin32.so
if [ ! -f "$lib" ] || [ "$root/stubs/win32/win32.c" -nt "$lib" ]; then
  gcc -shared -fPIC -O2 -o "$lib" "$root/stubs/win32/win32.c" -lX11 -ldl
fi
export MONO_CONFIG=$root/stubs/win32/mono.config
{
  grep -v -e 'dll="gdi32' -e 'dll="gdiplus"' -e '</configuration>' /etc/mono/config
  for dll in user32 user32.dll gdi32 gdi32.dll; do echo "<dllmap dll=\"i:$dll\" target=\"$lib\"/>"; done
  # Only this one gdiplus function goes to the stand-in; Mono wants the map with the entry first.
  echo "<dllmap dll=\"gdiplus\" target=\"libgdiplus.so.0\">"
  echo "<dllentry dll=\"$lib\" name=\"GdipCreateBitmapFromHBITMAP\" target=\"GdipCreateBitmapFromHBITMAP\"/></dllmap>"
  echo "<dllmap dll=\"gdiplus\" target=\"libgdiplus.so.0\"/>"
  echo "</configuration>"
} > "$MONO_CONFIG"
export MONO_IOMAP=all

# The printer stand-in: CUPS with a cups-pdf queue "PDF", which prints to PDF files in ~/PDF.
if command -v cupsd >/dev/null && [ -d /usr/share/ppd/cups-pdf ]; then
  pgrep -x cupsd >/dev/null || cupsd
  for i in 1 2 3 4 5; do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
  if ! lpstat -p PDF >/dev/null 2>&1; then
    lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null && lpadmin -d PDF
  fi
fi

if [ "$1" = test ]; then
  dotnet build "$root/tests/WindowsApplication1.Tests.vbproj" -c $config -nologo -v q
  runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48)
  tests=$root/tests/bin/$config/net48/WindowsApplication1.Tests.dll
  # The tests marked Screens=2 run on a virtual display with two screens, the rest on one screen.
  Xvfb :98 +xinerama -screen 0 1280x800x24 -screen 1 1024x768x24 >/dev/null 2>&1 &
  xvfbs=$!
  if [ -z "$DISPLAY" ]; then
    Xvfb :97 -screen 0 1280x800x24 >/dev/null 2>&1 &
    xvfbs="$xvfbs $!"
    export DISPLAY=:97
  fi
  trap 'kill $xvfbs' EXIT
  sleep 2
  status=0
  # Settings of a run of their own, so that no earlier run's choices reach the tests.
  XDG_DATA_HOME=$(mktemp -d) mono "$runner/xunit.console.exe" "$tests" "${@:2}" -notrait Screens=2 -noappdomain -parallel none || status=1
  XDG_DATA_HOME=$(mktemp -d) DISPLAY=:98 mono "$runner/xunit.console.exe" "$tests" "${@:2}" -trait Screens=2 -noappdomain -parallel none || status=1
  exit $status
fi

dotnet build "$root/src/WindowsApplication1.vbproj" -c $config -nologo -v q
out=$root/src/bin/$config/net48
# The update server stand-in, and the setting pointed at it.
python3 -m http.server 8765 --bind 127.0.0.1 --directory "$root/stubs/updates" >/dev/null 2>&1 &
server=$!
trap 'kill $server' EXIT
sed -i "s|<value>http[^<]*update.xml</value>|<value>http://127.0.0.1:8765/update.xml</value>|" "$out/WindowsApplication1.exe.config"
mono "$out/WindowsApplication1.exe"
