@echo off
title USB virus remover
set /p drive=Letter of the USB drive (for example E): 
rem Unhide the files and folders that the virus hid, then delete its shortcuts and autorun.inf.
attrib -h -r -s /s /d %drive%:\*.*
del /f /q %drive%:\*.lnk
del /f /q %drive%:\autorun.inf
echo Done.
pause
