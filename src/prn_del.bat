@echo off
title PRN deleter
set /p drive=Letter of the drive (for example E): 
rem prn is a reserved device name: only a \\?\ path reaches a file or folder of that name.
del /f /q "\\?\%drive%:\prn"
rd /s /q "\\?\%drive%:\prn"
echo Done.
pause
