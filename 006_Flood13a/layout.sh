# Run tree of 006_Flood13a (sourced by start.sh): floodscx.exe where the launcher starts it, with its fld13.dll
# stand-in; its work files go to g_path = c:\rensavia2013\hydrosft\floodx\ (this folder), and it starts in the
# folder that holds c: (run/). Results open in the WordPad stand-in.
install_program 006_Flood13a c:/rensavia2013/hydrosft/floodx floodscx.exe
wordpad_standin
START_DIR=.
START_EXE=c:/rensavia2013/hydrosft/floodx/floodscx.exe
