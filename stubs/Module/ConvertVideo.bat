#!/bin/sh
# Stand-in for DUET's video converter module (ConvertVideo.bat), which is not on this machine.
# It does the work with Debian's ffmpeg: converts the source to an AVI of the given size, writes
# the thumbnail JPEG and moves the source into the backup folder.
# Arguments: source, destination .avi, size "WxH", backup folder, thumbnail .jpg
# The program's paths may hold Windows separators; they are turned into "/".
src=$(printf '%s' "$1" | tr '\\' /)
dst=$(printf '%s' "$2" | tr '\\' /)
bak=$(printf '%s' "$4" | tr '\\' /)
jpg=$(printf '%s' "$5" | tr '\\' /)
# The program cancels a capture by ending this script's process, which a script cannot catch, so a
# watcher ends the conversion and removes what it wrote once this process is gone.
ffmpeg -nostdin -loglevel error -y -i "$src" -s "$3" -c:v mjpeg -q:v 3 -c:a pcm_s16le "$dst" &
conv=$!
(while kill -0 $$ 2>/dev/null; do sleep 0.2; done; kill $conv 2>/dev/null; rm -f "$dst" "$jpg") &
watch=$!
wait $conv || { kill $watch; exit 1; }
ffmpeg -nostdin -loglevel error -y -i "$dst" -frames:v 1 -s 160x90 "$jpg"
mkdir -p "$bak" && mv -f "$src" "$bak/"
kill $watch
