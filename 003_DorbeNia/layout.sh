# Run tree of 003_DorbeNia (sourced by start.sh): dorbenia.exe where the launcher starts it; it starts in run/ (the
# folder that holds c:) and reads the request c:\rensavia2013\hydrosft\ratscx\aescom3.dat, which it deletes, so a
# sample request naming a small text file is laid down here. The iweb.exe stand-in sits in run/, where Shell finds
# the bare name "iweb.exe", and in ratscx, where the launcher names it.
install_program 003_DorbeNia c:/rensavia2013/hydrosft/ratscx dorbenia.exe
stub_program iweb.exe .
stub_program iweb.exe c:/rensavia2013/hydrosft/ratscx
for i in $(seq 1 60); do echo "Sample information file, line $i"; done > "$RUN/c:/rensavia2013/hydrosft/ratscx/readme.txt"
printf 'c:\\rensavia2013\\hydrosft\\ratscx\\readme.txt\r\n' > "$RUN/c:/rensavia2013/hydrosft/ratscx/aescom3.dat"
START_DIR=.
START_EXE=c:/rensavia2013/hydrosft/ratscx/dorbenia.exe
