# Run tree of 005_Pipe13a (sourced by start.sh): pipeflow.exe where the launcher starts it, with its pipe13.DLL
# stand-in; g_path (c:\rensavia2013\hydrosft\pipeflow\) is that folder, below run/, the current folder.
install_program 005_Pipe13a c:/rensavia2013/hydrosft/pipeflow pipeflow.exe
wordpad_standin
START_DIR=.
START_EXE=c:/rensavia2013/hydrosft/pipeflow/pipeflow.exe
