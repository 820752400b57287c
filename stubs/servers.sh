# Sourced by start.sh and the tests: starts the stand-in servers on this machine (once) and
# exports where they are: GT_WS_URL, GT_WS_PASSWORD, GT_FTP_SERVER, GT_FTP_USER, GT_FTP_PASSWORD.
#   - The PDAService web service (stubs/PDAService) at GT_WS_URL, path /GT/ws/PDAService.asmx,
#     with its server database GT_WS_DB (made from server.sql) and upload folder GT_WS_UPLOAD.
#   - The FTP server (Debian's python3-pyftpdlib) on GT_FTP_SERVER, serving GT_FTP_DIR, which
#     holds TheftCar.sdf and TheftCarUpdate.sdf (made from stubs/ftp/*.sql) and BankPayment.csv
#     (GT_BANK_PAYMENT_URL, the bank-payment plate list).
# Their files and logs are in GT_RUN. A server whose port already answers is left as it is.
export GT_WS_URL="${GT_WS_URL:-http://127.0.0.1:8080/GT/ws/PDAService.asmx}"
export GT_WS_PASSWORD="${GT_WS_PASSWORD:-pda}"
export GT_FTP_SERVER="${GT_FTP_SERVER:-127.0.0.1:2121}"
export GT_FTP_USER="${GT_FTP_USER:-gt}"
export GT_FTP_PASSWORD="${GT_FTP_PASSWORD:-gt}"
export GT_RUN="${GT_RUN:-/tmp/gt-run}"
export GT_WS_DIR="$GT_RUN/ws"
export GT_WS_DB="$GT_WS_DIR/server.db"
export GT_WS_UPLOAD="$GT_WS_DIR/Upload"
export GT_FTP_DIR="$GT_RUN/ftp"
export GT_BANK_PAYMENT_URL="ftp://$GT_FTP_SERVER/BankPayment.csv"

gt_stubs="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"

# True when something answers on 127.0.0.1:PORT.
gt_port_open() { (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null; }

# Waits up to 30 s for PORT to answer.
gt_wait_port() {
    for _ in $(seq 1 150); do gt_port_open "$1" && return 0; sleep 0.2; done
    echo "servers.sh: nothing answers on port $1 (see $GT_RUN/*.log)" >&2
    return 1
}

# A SQLite file made from a SQL script, when missing.
gt_make_db() {
    [ -f "$2" ] || /usr/bin/python3 -c 'import sqlite3, sys; c = sqlite3.connect(sys.argv[2]); c.executescript(open(sys.argv[1], encoding="utf-8").read()); c.commit()' "$1" "$2"
}

mkdir -p "$GT_RUN"

# The web service. Debian's xsp4 (4.2) does not start under Mono 6.8, so the host is the small
# stand-in WebHost.cs, built here into the application's bin folder.
gt_ws_port="$(sed -E 's#^[a-z]+://[^/:]+(:([0-9]+))?/.*#\2#' <<<"$GT_WS_URL")"
gt_ws_port="${gt_ws_port:-80}"
if ! gt_port_open "$gt_ws_port"; then
    mkdir -p "$GT_WS_DIR/bin" "$GT_WS_UPLOAD"
    cp -r "$gt_stubs/PDAService/PDAService.asmx" "$gt_stubs/PDAService/App_Code" "$GT_WS_DIR/"
    sed "s#<add key=\"Password\" value=\"[^\"]*\" />#<add key=\"Password\" value=\"$GT_WS_PASSWORD\" />#" "$gt_stubs/PDAService/web.config" > "$GT_WS_DIR/web.config"
    gt_make_db "$gt_stubs/PDAService/server.sql" "$GT_WS_DB"
    mcs -nologo -r:System.Web.dll -out:"$GT_WS_DIR/bin/PDAServiceHost.exe" "$gt_stubs/PDAService/WebHost.cs"
    # Only the host runs in the background: no shell is left holding the caller's output open.
    (cd "$GT_WS_DIR" && { setsid mono bin/PDAServiceHost.exe 127.0.0.1 "$gt_ws_port" /GT/ws "$GT_WS_DIR" >"$GT_RUN/ws.log" 2>&1 < /dev/null & })
    # The first request compiles the service; done here, the program's first call is quick.
    gt_wait_port "$gt_ws_port" && timeout 120 bash -c 'exec 3<>"/dev/tcp/127.0.0.1/$1"; printf "GET /GT/ws/PDAService.asmx HTTP/1.0\r\nHost: 127.0.0.1\r\n\r\n" >&3; cat <&3 >/dev/null' - "$gt_ws_port" || true
fi

# The FTP server.
gt_ftp_port="${GT_FTP_SERVER##*:}"
if ! gt_port_open "$gt_ftp_port"; then
    mkdir -p "$GT_FTP_DIR"
    gt_make_db "$gt_stubs/ftp/TheftCar.sql" "$GT_FTP_DIR/TheftCar.sdf"
    gt_make_db "$gt_stubs/ftp/TheftCarUpdate.sql" "$GT_FTP_DIR/TheftCarUpdate.sdf"
    [ -f "$GT_FTP_DIR/BankPayment.csv" ] || printf 'BNK-0001\r\nBNK-0002\r\nBNK-0003\r\n' > "$GT_FTP_DIR/BankPayment.csv"
    (setsid /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p "$gt_ftp_port" -d "$GT_FTP_DIR" -u "$GT_FTP_USER" -P "$GT_FTP_PASSWORD" -w >"$GT_RUN/ftp.log" 2>&1 < /dev/null &)
    gt_wait_port "$gt_ftp_port" || true
fi
