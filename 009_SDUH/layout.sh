# Run tree of 009_SDUH (sourced by start.sh): SDUH.exe with its SDUH1.DLL stand-in under the install root, started in
# the folder that holds c: (the suite's convention). It loads aesbutton1.bmp/aesbutton.bmp from the current folder,
# writes sduh.xyz there and opens it with the WordPad stand-in where FindWordPad looks.
install_program 009_SDUH c:/rensavia2013/hydrosft/sduh SDUH.exe
blank_bmp aesbutton1.bmp
blank_bmp aesbutton.bmp
wordpad_standin
START_DIR=.
START_EXE=c:/rensavia2013/hydrosft/sduh/SDUH.exe
