#!/bin/sh
# Starts the editor under Mono with what it needs from stubs/: libwinmm.so (stand-in for winmm.dll),
# the two Windows sound-scheme values that Mono's registry lacks (stand-ins: names of sounds, no files)
# and explorer (stand-in for Windows Explorer). Builds the program first where it is not built yet.
here=$(cd "$(dirname "$0")" && pwd)
exe="$here/src/bin/Debug/net48/Ra2AIEdit.exe"
[ -f "$exe" ] || dotnet build "$here/src/Ra2AIEdit.vbproj" -v q || exit 1
mkdir -p "$here/stubs/lib"
[ -f "$here/stubs/lib/libwinmm.so" ] || gcc -shared -fPIC -o "$here/stubs/lib/libwinmm.so" "$here/stubs/winmm.c" || exit 1
for scheme in ".default beep.wav" "systemhand error.wav"; do
    set -- $scheme
    key="$HOME/.mono/registry/CurrentUser/appevents/schemes/apps/.default/$1/.current"
    if [ ! -f "$key/values.xml" ]; then
        mkdir -p "$key"
        printf '<values>\n<value name=""\ntype="string">%s</value>\n</values>\n' "$2" > "$key/values.xml"
    fi
done
export MONO_IOMAP=all LD_LIBRARY_PATH="$here/stubs/lib${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}" PATH="$here/stubs:$PATH"
if [ -n "$DISPLAY" ]; then
    exec mono "$exe"
fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe"
