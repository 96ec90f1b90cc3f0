#!/bin/sh
# Stand-in for DUET's thumbnail module (CreateThumbNail.bat), which is not on this machine.
# With Debian's ffmpeg it writes "<file name>.jpeg" into _ThumbTemp under the work folder for
# each video file there. Argument: the work folder (Windows separators are turned into "/").
dir=$(printf '%s' "$1" | tr '\\' /)
mkdir -p "$dir/_ThumbTemp"
for f in "$dir"/*; do
    case $(printf '%s' "$f" | tr 'A-Z' 'a-z') in
        *.mts|*.m2ts|*.mp4|*.mov|*.mpeg|*.mpg)
            ffmpeg -nostdin -loglevel error -y -i "$f" -frames:v 1 -s 160x90 "$dir/_ThumbTemp/$(basename "$f").jpeg" ;;
    esac
done
exit 0
