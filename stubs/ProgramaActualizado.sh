#!/bin/sh
# Stand-in for the updated program that DraveTia starts after an update (BackupStudioFormsCliente.exe
# or BackupStudioForms.exe, by package type): it only says that it was started.
echo "$(basename "$0") started in $(dirname "$0")"
