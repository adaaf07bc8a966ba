# Run tree of 001_dalsatra (sourced by start.sh): DALSATRA.exe where the launcher starts it, with its DLL stand-in;
# it reads c:\rensavia2013\hydrosft\ratscx\DALSATRA.ZZZ, so it starts in the folder that holds c:.
install_program 001_dalsatra c:/rensavia2013/hydrosft/ratscx DALSATRA.exe
START_DIR=.
START_EXE=c:/rensavia2013/hydrosft/ratscx/DALSATRA.exe
