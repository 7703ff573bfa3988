@echo off
rem Registers zlibtool.exe for the editor: adds the folder that holds it (Temp, next to
rem this folder) to the user's PATH.
setx PATH "%PATH%;%~dp0..\Temp"
