@echo off
cd /d "%~dp0"
rem Installs the logon theme service and starts it.
%SystemRoot%\Microsoft.NET\Framework\v4.0.30319\InstallUtil.exe DormevelNETRandomThemeSelector.exe
net start "Dormevel.NET Logon Theme Randomizer"
