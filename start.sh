#!/bin/bash
# Starts one program of the suite in its working folder: ./start.sh <folder>   (e.g. ./start.sh 001_dalsatra)
# Builds the suite, lays out run/ (git-ignored) shaped like the Windows install the programs expect, with every
# program's build output, native stand-ins, data files and stand-in programs (each program's <folder>/layout.sh says
# where), then runs the chosen program under Mono with MONO_IOMAP=all. A `c:\x\y` path of the code is `run/c:/x/y`.
set -e
REPO=$(cd "$(dirname "$0")" && pwd)
RUN=${RUN:-$REPO/run}
[ -n "$1" ] && [ -f "$REPO/$1/layout.sh" ] || { echo "usage: $0 <folder>  (one of: $(cd "$REPO" && ls -d */layout.sh | cut -d/ -f1 | tr '\n' ' '))"; exit 2; }
if [ -z "$NO_BUILD" ]; then
  dotnet build "$REPO/suite.slnx" -nologo -v q
  dotnet build "$REPO/$1"/src/*.vbproj -nologo -v q
fi

# install_program <folder> <dest dir in run/> <exe name>: the program's build output, its exe under the given name.
install_program() {
  local out="$REPO/$1/src/bin/Debug/net48" dest="$RUN/$2" exe
  exe=$(cd "$out" && ls *.exe | head -1)
  mkdir -p "$dest"
  cp -r --remove-destination "$out"/. "$dest"/
  if [ "$exe" != "$3" ]; then
    mv -f "$dest/$exe" "$dest/$3"
    [ -f "$dest/$exe.config" ] && mv -f "$dest/$exe.config" "$dest/$3.config"
  fi
  chmod +x "$dest/$3"   # the launcher Shells it by path: Mono starts only an executable file
  return 0
}
# stub_program <name in stubs/programs> <dest dir in run/> [<name there>]: an outside program's stand-in.
stub_program() { mkdir -p "$RUN/$2"; cp -f "$REPO/stubs/programs/$1" "$RUN/$2/${3:-$1}"; }
# blank_bmp <path in run/>: a blank 1x1 placeholder bitmap that libgdiplus reads (no binaries in git).
blank_bmp() {
  mkdir -p "$(dirname "$RUN/$1")"
  printf 'BM\x3a\0\0\0\0\0\0\0\x36\0\0\0\x28\0\0\0\x01\0\0\0\x01\0\0\0\x01\0\x18\0\0\0\0\0\x04\0\0\0\x13\x0b\0\0\x13\x0b\0\0\0\0\0\0\0\0\0\0\xff\xff\xff\0' > "$RUN/$1"
}

# wordpad_standin: the WordPad stand-in where FindWordPad looks (C:\Program Files\Windows NT\Accessories\).
wordpad_standin() {
  local d="$RUN/C:/Program Files/Windows NT/Accessories"
  mkdir -p "$d"
  cp -f "$REPO/stubs/WordPad/bin/Debug/net48/wordpad.exe" "$REPO/stubs/programs/wordpad" "$d/"
}

mkdir -p "$RUN"
for layout in "$REPO"/*/layout.sh; do
  [ "$layout" = "$REPO/$1/layout.sh" ] || ( source "$layout" ) || echo "start.sh: $layout did not complete" >&2
done
source "$REPO/$1/layout.sh"
cd "$RUN/$START_DIR"
MONO_IOMAP=all exec mono "$RUN/$START_EXE"
