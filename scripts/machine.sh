# Sourced by start.sh and test.sh: installs with apt-get what this machine lacks (Mono, Xvfb, the
# PDF printer that stands in for the label printer, poppler-utils), then starts a display where
# there is none and the printer.
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v Xvfb >/dev/null || need+=(xvfb)
command -v cupsd >/dev/null || need+=(cups)
[ -e /usr/lib/cups/backend/cups-pdf ] || need+=(printer-driver-cups-pdf)
command -v pdftotext >/dev/null || need+=(poppler-utils)
if [ ${#need[@]} -gt 0 ]; then
    apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q "${need[@]}"
fi

if [ -z "$DISPLAY" ]; then
    export DISPLAY=:99
    until [ -e /tmp/.X11-unix/X99 ] && pgrep -x Xvfb >/dev/null; do
        if ! pgrep -x Xvfb >/dev/null; then
            rm -f /tmp/.X99-lock /tmp/.X11-unix/X99
            (Xvfb :99 -screen 0 1400x900x24 >/dev/null 2>&1 &)
        fi
        sleep 0.5
    done
fi

# The label printer: a PDF printer, as the default, whose pages land in ~/PDF.
pgrep -x cupsd >/dev/null || cupsd
until lpstat -r >/dev/null 2>&1; do sleep 0.2; done
if ! lpstat -d 2>/dev/null | grep -q "^system default destination"; then
    lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
    lpadmin -d PDF
fi

# Lets the program's paths keep their backslashes under Mono.
export MONO_IOMAP=all

# Starts the SQL Server stand-in on a database file ($1) and waits until it listens on 1433.
start_sql_server() {
    if (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; then
        echo "port 1433 is taken (is another SQL Server stand-in still running?)" >&2
        exit 1
    fi
    dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServerStandIn.dll "$1" src/PKXDRacks.sql &
    sql_server=$!
    trap 'kill $sql_server 2>/dev/null' EXIT
    until (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; do
        kill -0 $sql_server 2>/dev/null || { echo "the SQL Server stand-in did not start" >&2; exit 1; }
        sleep 0.2
    done
}
