# Sourced by start.sh and tests/run.sh: installs what is missing, builds the program and the
# stand-ins in stubs/, starts the PDF printer and, when no DISPLAY is set, a virtual screen.
set -e
cd "$(dirname "${BASH_SOURCE[0]}")"
packages="mono-devel libgdiplus xvfb xauth zint cups printer-driver-cups-pdf poppler-utils xdotool gcc fonts-dejavu-core"
missing=$(for p in $packages; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $missing >/dev/null
fi

dotnet build src/EasySetXpress.vbproj -nologo -v q
mkdir -p stubs/bin
gcc -shared -fPIC -o stubs/bin/libN_ScanHub.so stubs/N_ScanHub.c

# CUPS with a PDF queue: printed sheets land as PDF files in ~/PDF.
pgrep -x cupsd >/dev/null || cupsd
until lpstat -r 2>/dev/null | grep -q "is running"; do sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null

if [ -z "$DISPLAY" ]; then
    export DISPLAY=:99
    pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1280x900x24 >/dev/null 2>&1 & }
    until [ -e /tmp/.X11-unix/X99 ]; do sleep 0.2; done
fi

# cmd.exe and the scanner hub library come from stubs/.
export PATH="$PWD/stubs:$PATH" LD_LIBRARY_PATH="$PWD/stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}" MONO_IOMAP=all
set +e
