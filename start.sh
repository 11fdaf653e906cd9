#!/bin/bash
# Builds and starts Pet Licensing under Mono. Needs a display (DISPLAY set, e.g. Xvfb :99).
# Database Options > Create Database (Local All Users Documents) puts the database under $PUBLIC.
set -e
cd "$(dirname "$0")"
dotnet build src/PetLicensing.vbproj > /dev/null
export PUBLIC="${PUBLIC:-$HOME/Public}"
# Backup and Restore offer the desktop folder, which a bare X session does not have.
mkdir -p "$HOME/Desktop"
cd src/bin/Debug/net48
MONO_IOMAP=all LANG=en_US.UTF-8 exec mono PetLicensing.exe
