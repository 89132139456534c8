#!/bin/bash
# Builds gdiplusfix.c (libgdiplus's GdipDrawString placing text in page units, see there) into
# ~/.mono/libgdiplusfix.so and maps System.Drawing's "gdiplus" to it in ~/.mono/config, the user's
# Mono config that Mono reads after /etc/mono/config. Every other entry point stays libgdiplus's.
# Needs gcc and Debian's libgdiplus (mono-complete). Undo: remove the dllmap line from ~/.mono/config.
set -e
here=$(cd "$(dirname "$0")" && pwd)
lib=$HOME/.mono/libgdiplusfix.so
cfg=$HOME/.mono/config
mkdir -p "$HOME/.mono"
[ -f "$lib" ] && [ "$lib" -nt "$here/gdiplusfix.c" ] || gcc -shared -fPIC -O2 -Wall -o "$lib" "$here/gdiplusfix.c" -l:libgdiplus.so.0 -ldl
line="<dllmap dll=\"gdiplus\" target=\"$lib\" os=\"!windows\"/>"
[ -f "$cfg" ] || printf '<configuration>\n</configuration>\n' > "$cfg"
grep -qF "$line" "$cfg" || sed -i "s|</configuration>|\t$line\n</configuration>|" "$cfg"
