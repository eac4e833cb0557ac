#!/bin/bash
# Lays out a run folder for one program from its build output (README.md), stubs/ and small sample data.
# Usage: run/runfolder.sh icongenerator|sollerexupdater|crondorreza20 DIR
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
mkdir -p "$2"; dir=$(cd "$2" && pwd)
bin() { cp "$root/$1/src/bin/Debug/net48/"* "$dir/"; }
# Song table: header and 16 tab-separated columns a row, column 4 the media path; no newline at the end.
tabel() {
    printf 'Judul\tPenyanyi\tBahasa\tKategori\tPath\tTglUpdate\tFavCount\tC7\tChannel\tGain\tEQ\tAudioTrack\tC12\tC13\tC14\tIcon'
    n=0; for p in "$@"; do n=$((n+1)); printf '\n'; printf '%s\t' "Lagu $n" Penyanyi INDONESIA POP "$p" "2024-01-01 10:00:00" 0000 "" -1 100 "" "" 0 0 0; done
}
case $1 in
icongenerator)
    bin IconGenerator
    mkdir -p "$dir/data" "$dir/tools/ffmpeg" "$dir/ICON_CAPTURE" "$dir/media"
    cp "$root/stubs/ffmpeg.exe" "$dir/tools/ffmpeg/"
    ffmpeg -loglevel error -f lavfi -i testsrc=duration=8:size=320x240:rate=10 -y "$dir/media/klip.mp4"
    ffmpeg -loglevel error -f lavfi -i sine=duration=3 -y "$dir/media/lagu.mp3"
    tabel "$dir/media/klip.mp4" "$dir/media/lagu.mp3" > "$dir/data/JaldaLia10.db" ;;
sollerexupdater)
    bin sollerexupdater
    dotnet build -v q "$root/stubs/SolleRexStandIn" -p:Version=1.0.0 -o "$dir"
    dotnet build -v q "$root/stubs/SolleRexStandIn" -p:Version=1.1.0 -o "$dir/JaldaLia/tools/cariyt" ;;
crondorreza20)
    bin CronDorreza20
    mkdir -p "$dir/data" "$dir/tools/resp"
    { tabel 'D:\lagu\satu.mp4' 'D:\lagu\dua.mp4' 'D:\lagu\satu.mp4'; printf '\npendek\tbaris'; } > "$dir/data/JaldaLia10.db" ;;
*) echo "usage: $0 icongenerator|sollerexupdater|crondorreza20 DIR" >&2; exit 1 ;;
esac
echo "run folder: $dir"
