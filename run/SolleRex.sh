#!/bin/bash
# Lays out a run folder for SolleRex (005) from the builds, stubs/ and small sample data, then
# starts it under Mono on $DISPLAY. Usage: run/SolleRex.sh [folder] [--layout-only]
set -e
ROOT="$(cd "$(dirname "$0")/.." && pwd)"
R="$(mkdir -p "${1:-/tmp/solerex-run}" && cd "${1:-/tmp/solerex-run}" && pwd)"
J="$R/JaldaLia"
cp -r "$ROOT"/SolleRex/src/bin/Debug/net48/. "$R/"
mkdir -p "$J"/data "$J"/songs "$J"/tools/{resources/gbr,player,cariyt,font,avisualizer,resp}
ln -sfn data "$J/Data"
cp "$ROOT"/stubs/DorrezaLite.exe "$J/tools/player/"
cp "$ROOT"/stubs/DlStandIn/bin/Debug/net48/_dl.exe "$J/tools/cariyt/_dl.exe"
cp "$ROOT"/stubs/DlStandIn/bin/Debug/net48/_dl.exe "$J/tools/cariyt/_dl_32.exe"
cp "$ROOT"/CronDorreza20/src/bin/Debug/net48/CronDorreza20.exe "$J/"
# Placeholders: a free font under the expected names, and empty licence data (the check fails).
cp /usr/share/fonts/truetype/dejavu/DejaVuSans.ttf "$J/tools/font/ROCK.TTF"
cp /usr/share/fonts/truetype/dejavu/DejaVuSans.ttf "$J/tools/font/ROCKI.TTF"
: > "$J/tools/def.flv"
clip() { [ -f "$1" ] || ffmpeg -loglevel quiet -f lavfi -i "testsrc=duration=${2:-4}:size=320x240:rate=10" \
  -f lavfi -i "sine=frequency=${3:-440}:duration=${2:-4}" -shortest -y "$1"; }
clip "$J/tools/resources/intro.mp4" 2
clip "$J/tools/avisualizer/visual.mp4" 2
H="Judul\tPenyanyi\tBahasa\tKategori\tPath\tTglUpdate\tFavCount\tSumber\tChannel\tGain\tEQ\tAudioTrack\tPakaiAudioTrack\tReserve1\tReserve2\tIcon"
row() { clip "$J/songs/$3.mp4" 4 "$4"; echo -ne "\n$1\t$2\tINDONESIA\tPOP\t$J/songs/$3.mp4\t2024-01-0$5 10:00:00\t000\t\t-1\t100\t\t\t0\t0\t0\t"; }
if [ ! -f "$J/data/JaldaLia10.db" ]; then
  { echo -ne "$H"; row "Bengawan Solo" "Gesang" bengawan 440 1; row "Kopi Dangdut" "Fahmi Shahab" kopi 550 2
    row "Rayuan Pulau Kelapa" "Ismail Marzuki" rayuan 660 3; } > "$J/data/JaldaLia10.db"
fi
# The printer stand-in (stubs/ktvprinter): a CUPS queue KTVPrinter, each printed job a file in /tmp/ktvprinter.
cmp -s "$ROOT/stubs/ktvprinter" /usr/lib/cups/backend/ktvprinter || install -m 755 "$ROOT/stubs/ktvprinter" /usr/lib/cups/backend/
lpstat -r | grep -q "is running" || { cupsd; until lpstat -r | grep -q "is running"; do sleep 0.2; done; }
lpstat -p KTVPrinter >/dev/null 2>&1 || lpadmin -p KTVPrinter -E -v ktvprinter:/tmp/ktvprinter
[ "$2" = "--layout-only" ] && exit 0
cd "$R"
PATH="$ROOT/stubs:$PATH" MONO_IOMAP=all LANG=C exec mono SolleRex.exe
