#!/bin/bash
# Stand-in for the program's update server: python3 -m http.server on 127.0.0.1 over a folder that
# holds UpdateList.xml and the files it lists. The folder offers the FreeScheduler.exe of bin/ as
# a newer version (FreeScheduler.ex_, swapped in by the updater), and names it as RunApplication;
# fsver.txt, which FreeScheduler's update menu reads, gives that version: one above its own 4.7.6.
# Usage: serve.sh BIN_DIR PORT   (runs until stopped)
set -eu
bin="$1"; port="$2"; dir="$(mktemp -d)"
cp "$bin/FreeScheduler.exe" "$dir/FreeScheduler.ex_"
printf 4.7.7 > "$dir/fsver.txt"
cat > "$dir/UpdateList.xml" <<XML
<?xml version="1.0" encoding="utf-8"?>
<UpdateList>
  <RunApplication>FreeScheduler.exe</RunApplication>
  <File><Name>FreeScheduler.ex_</Name><Path></Path><Type>exe</Type><Length>$(stat -c %s "$dir/FreeScheduler.ex_")</Length><LastWriteTime>$(date -d '+1 minute' +%Y%m%d%H%M%S)</LastWriteTime></File>
</UpdateList>
XML
exec /usr/bin/python3 -m http.server "$port" --bind 127.0.0.1 --directory "$dir"
