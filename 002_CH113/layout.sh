# Run tree of 002_CH113 (sourced by start.sh): CH113.exe where the launcher starts it, with its DLL stand-in and the
# curve-number table ch1cn.txt; it works in c:\rensavia2013\hydrosft\ch1 and starts in the folder that holds c:.
# The old stand-in is removed first, so a copy never rewrites the library of a CH113 that is running.
rm -f "$RUN/c:/rensavia2013/hydrosft/ch1/CH113.DLL"
install_program 002_CH113 c:/rensavia2013/hydrosft/ch1 CH113.exe
wordpad_standin
START_DIR=.
START_EXE=c:/rensavia2013/hydrosft/ch1/CH113.exe
