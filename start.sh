#!/usr/bin/env bash
# Builds the notebook (Release) and starts it under Mono. Form1 names its files by full Windows
# paths, which Mono takes as single file names in the working folder, so each such name is linked
# there to its file in src/My Project/ (notes and pictures) or stubs/ (sounds).
set -e
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/src" -c Release
cd "$root/src/bin/Release/net48"
for f in "$root/src/My Project"/*; do ln -sfn "$f" 'C:\Users\LabUser\source\repos\Medical Research\My Project\'"${f##*/}"; done
for f in "$root"/stubs/*.wav; do ln -sfn "$f" 'C:\Users\LabUser\source\kaart\Kaart\My Project\'"${f##*/}"; done
[ -e /dev/snd ] || export ALSA_CONFIG_PATH="$root/stubs/asound.conf"
exec mono MedicalResearch.exe
