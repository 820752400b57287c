# Sourced by start.sh and the tests: starts the stand-in servers on this machine (once) and
# exports where they are: GT_WS_URL, GT_WS_PASSWORD, GT_FTP_SERVER, GT_FTP_USER, GT_FTP_PASSWORD.
export GT_WS_URL="${GT_WS_URL:-http://127.0.0.1:8080/GT/ws/PDAService.asmx}"
export GT_WS_PASSWORD="${GT_WS_PASSWORD:-pda}"
export GT_FTP_SERVER="${GT_FTP_SERVER:-127.0.0.1:2121}"
export GT_FTP_USER="${GT_FTP_USER:-gt}"
export GT_FTP_PASSWORD="${GT_FTP_PASSWORD:-gt}"
