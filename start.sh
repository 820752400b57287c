#!/usr/bin/env bash
# Starts the program as on the handheld: prepares the SD card folder (/SDMMC) with the main
# database and GT_DataDir.txt beside the exe, starts the stand-in servers (stubs/servers.sh),
# and runs the program from / under Xvfb when there is no display.
set -euo pipefail
top="$(cd "$(dirname "$0")" && pwd)"
build="$top/build"
[ -f "$build/RALVAVEL.exe" ] || "$top/build.sh"

export MONO_IOMAP=all
export GT_SDMMC="${GT_SDMMC:-/SDMMC}"
export GT_PRINTER_DIR="${GT_PRINTER_DIR:-$GT_SDMMC/Printer}"
export GT_SCAN_FILE="${GT_SCAN_FILE:-$GT_SDMMC/scan.txt}"
export LD_LIBRARY_PATH="$build${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
db="$GT_SDMMC/GTT20.sdf"

mkdir -p "$GT_SDMMC" "$GT_PRINTER_DIR"
touch "$GT_SCAN_FILE"
[ -f "$db" ] || : > "$db"
echo "$db" > "$build/GT_DataDir.txt"

# The stand-in servers on this machine, and the settings that point the program at them.
. "$top/stubs/servers.sh"
python3 - "$db" "$build/GT_Schema.sql" <<PY
import sqlite3, sys
c = sqlite3.connect(sys.argv[1])
c.executescript(open(sys.argv[2], encoding="utf-8").read())
for k, v in {"WebServiceURL": "$GT_WS_URL", "WebServicePassword": "$GT_WS_PASSWORD",
             "FtpServer": "$GT_FTP_SERVER", "FtpUser": "$GT_FTP_USER", "FtpPassword": "$GT_FTP_PASSWORD",
             "BankPaymentCsvURL": "$GT_BANK_PAYMENT_URL"}.items():
    c.execute("INSERT OR REPLACE INTO GT_System ([Key], Value) VALUES (?, ?)", (k, v))
c.commit()
PY

if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:99
    # A window manager on it, so that the maximized windows fill the screen as on the handheld.
    pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1024x1200x24 >/dev/null 2>&1 & sleep 1;
        matchbox-window-manager -use_titlebar no >/dev/null 2>&1 & }
fi
cd /
exec mono "$build/RALVAVEL.exe" "$@"
