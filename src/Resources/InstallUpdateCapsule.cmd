@echo off
rem Installs the extracted firmware package with the extracted devcon.exe.
cd /d "%~dp0"
devcon.exe dp_add InsydeSystemFirmware.Inf
exit /b %ERRORLEVEL%
