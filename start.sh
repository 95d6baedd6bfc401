#!/usr/bin/env bash
# Builds MonitorConfig and starts it in run/, where it finds the stand-in winddcutil as
# C:\MonitorConfig\winddcutil.exe (a symlink to C:/MonitorConfig/winddcutil.exe, see README).
set -e
cd "$(dirname "$0")"
dotnet build src/MonitorConfig.vbproj -nologo -v q
mkdir -p run/C:/MonitorConfig
install -m 755 stubs/winddcutil/bin/winddcutil.exe run/C:/MonitorConfig/
cp -n stubs/winddcutil/displays.txt run/
ln -sfn C:/MonitorConfig/winddcutil.exe 'run/C:\\MonitorConfig\\winddcutil.exe'
cd run
if [ -z "$DISPLAY" ]; then exec xvfb-run -a mono ../src/bin/Debug/net48/MonitorConfig.exe; fi
exec mono ../src/bin/Debug/net48/MonitorConfig.exe
