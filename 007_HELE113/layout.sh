# Run tree of 007_HELE113 (sourced by start.sh): hele113.exe with its HELE113.DLL stand-in where the launcher starts it,
# started in the folder that holds c: (the suite's convention). CheckAesbuttonGraphic finds the install root by the
# bitmap hydrosft\bitmaps\contosobutton.bmp; Save/Print opens hele1.tmp with the WordPad stand-in.
install_program 007_HELE113 c:/rensavia2013/hydrosft/hele1 hele113.exe
blank_bmp c:/rensavia2013/hydrosft/bitmaps/contosobutton.bmp
wordpad_standin
START_DIR=.
START_EXE=c:/rensavia2013/hydrosft/hele1/hele113.exe
