#!/bin/sh
# AkWarm batch mode under Mono; see "Batch Examples.bat" for the arguments and exit codes.
# Run from the "Batch Processing Examples" folder beside "Sample Files"; AKWARM is the path of
# AkWarm.exe.
: "${AKWARM:=AkWarm.exe}"
export MONO_IOMAP=all
mono "$AKWARM" "../Sample Files/Sample Home.hm2" --batch "Sample Home.xml"
echo "Sample Home: exit code $?"
mono "$AKWARM" "../Sample Files/Sample Home.hm2" --batch "Sample Home BestMatch.xml" BestMatch -ExportHPXML -ExportForHouseRater
echo "Sample Home with HPXML exports: exit code $?"
mono "$AKWARM" "../Sample Files/Sample Building.hmc" --batch "Sample Building.xml" Newest
echo "Sample Building: exit code $?"
