@echo off
title EXE deleter
set /p drive=Letter of the drive (for example E): 
rem Delete the .exe copies that the virus names like folders.
del /f /q %drive%:\*.exe
echo Done.
pause
