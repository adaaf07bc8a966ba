# Run tree of 008_HydroWIN (sourced by start.sh): the launcher at c:\rensavia2013\hydrowin.exe with its kernel32
# stand-in, its settings c:\rensavia2013\hydrowin.ini (rewritten at every start, so laid fresh), blank placeholder
# bitmaps at every path the code loads, and one stand-in under each name of the outside programs it starts that are
# not in the repo. It starts in run/, the folder that holds c:.
R=c:/rensavia2013
install_program 008_HydroWIN $R hydrowin.exe
cp -f "$REPO/008_HydroWIN/install/hydrowin.ini" "$RUN/$R/"
for b in $(grep -oh '"\(hydrosft\|lanrizo\)\\bitmaps\\[^"]*\.bmp"' "$REPO"/008_HydroWIN/src/*.vb | tr -d '"' | tr '\\' / | sort -u); do
  blank_bmp "$R/$b"
done
for p in ratscx.exe ratcbi13.exe ratcst13.exe plm13.exe ratsch13.exe rppro13.exe ratsc13.exe rwspg13.exe rwspg113.exe \
  rdbrpt13.exe mpdcopy.bat delmpd.bat ratwsp00.pif ratwsp01.pif ratwsp02.pif ratwsp03.pif ratwsp04.pif ratwsp05.pif \
  ratwsp06.pif ratwsp07.pif ratwsp08.pif ratwsp09.pif VFRUN66AI.exe; do
  stub_program rensavia-program $R/hydrosft/ratscx $p
done
stub_program rensavia-program $R/hydrosft/hele2 hele213.exe
for h in hec1hp/HEC1HP dambrk/DAMBRK dwoper/DWOPER hec1/HEC1 hec2/HEC2 hec3/HEC3 hec4/HEC4 hec5/HEC5 hec6/HEC6 \
  hecdss/HECDSS lapre1/LAPRE1; do
  stub_program rensavia-program $R/hec/${h%/*} ${h#*/}.exe
done
for p in "Sentinel Protection Installer 7.6.5.exe" rainbowssd539.exe SentinelMedic.exe; do
  stub_program rensavia-program "$R/sentinel drivers" "$p"
done
stub_program rensavia-program "C:/Program Files/Rainbow Technologies/Sentinel Medic" SentMed.exe
# The suite's programs that the launcher starts by a relative path must carry the execute bit for Mono to start them
# (their layouts run before this one when the launcher is started).
for p in ratscx/DALSATRA ratscx/dorbenia ch1/CH113 pipeflow/pipeflow floodx/floodscx hele1/hele113; do
  if [ -f "$RUN/$R/hydrosft/$p.exe" ]; then chmod +x "$RUN/$R/hydrosft/$p.exe"; fi
done
START_DIR=.
START_EXE=$R/hydrowin.exe
