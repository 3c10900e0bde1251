@echo off
rem AkWarm batch mode: calculates a file without opening the program window and writes the
rem results, as XML, to an output file.
rem
rem   AkWarm.exe AkWarmFileToOpen --batch [OutputFileName [LibraryToUse] [ProcessingFlags]]
rem
rem   AkWarmFileToOpen  a home (.hom, .hm2) or a commercial building (.hmc) file
rem   OutputFileName    the results file; by default the input file name with .xml
rem   LibraryToUse      Newest (the default), BestMatch (the library the file was saved with,
rem                     or the nearest newer one), or the path of an energy library .lib file
rem   ProcessingFlags   for homes: -ExportHPXML also writes the output name with the
rem                     extension .hpxml, -ExportForHouseRater with .HouseRater.xml
rem
rem Exit codes: 0 calculated, 1 calculated with validation errors, 2 calculated with
rem validation warnings, 10 calculation failed, 20 input file not readable, 21 library not
rem loadable, 22 output file not writable, 29 other error.
rem
rem Run this file from the "Batch Processing Examples" folder beside "Sample Files". Set AKWARM
rem to the full path of AkWarm.exe if it is not installed in the folder below.

if "%AKWARM%"=="" set AKWARM=%ProgramFiles(x86)%\AkWarm\AkWarm.exe

"%AKWARM%" "..\Sample Files\Sample Home.hm2" --batch "Sample Home.xml"
echo Sample Home: exit code %ERRORLEVEL%

"%AKWARM%" "..\Sample Files\Sample Home.hm2" --batch "Sample Home BestMatch.xml" BestMatch -ExportHPXML -ExportForHouseRater
echo Sample Home with HPXML exports: exit code %ERRORLEVEL%

"%AKWARM%" "..\Sample Files\Sample Building.hmc" --batch "Sample Building.xml" Newest
echo Sample Building: exit code %ERRORLEVEL%

rem Every home and building file in a folder:
for %%f in ("..\Sample Files\*.hm2" "..\Sample Files\*.hmc") do "%AKWARM%" "%%~f" --batch "%%~nf results.xml"
