# Run tree of 004_bin1 (sourced by start.sh): the converter and the binex.bat stand-in, started in their folder.
install_program 004_bin1 c:/rensavia2013/hydrosft/bin1 bin1.exe
stub_program binex.bat c:/rensavia2013/hydrosft/bin1
START_DIR=c:/rensavia2013/hydrosft/bin1
START_EXE=c:/rensavia2013/hydrosft/bin1/bin1.exe
