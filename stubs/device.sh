#!/usr/bin/env bash
# Stands in for plugging the UPBv2 power box in (the hardware, its FTDI serial port, and the
# Windows device entry WMI lists): runs the device stand-in stubs/Device (UPBDevice.exe) behind a
# pseudo-terminal linked as COMn in the current folder, and registers the device for the WMI
# replacement (stubs/Management) while it runs.
#
# Usage: stubs/device.sh COMn [device options...]   (run from the folder the program runs in)
#   device options: --volts V --temp C --humidity RH --no-sensor --hand-controller --xs --xp
#                   --overcurrent N[,N...] (1-4, A-C) --firmware X
# Environment: UPB_WMI_DIR registry folder (default /tmp/upb-wmi), UPB_SERIAL (default UPB2COMn).
# Runs in the foreground until killed; on exit it removes the registry entry and the COMn link.
set -u

if [ $# -lt 1 ]; then
    echo "usage: $0 COMn [device options...]" >&2
    exit 2
fi
port=$1
shift

here=$(cd "$(dirname "$0")" && pwd)
exe=$here/Device/bin/Debug/net48/UPBDevice.exe
if [ ! -f "$exe" ]; then
    dotnet build "$here/Device/Device.vbproj" >&2 || exit 1
fi

wmi_dir=${UPB_WMI_DIR:-/tmp/upb-wmi}
serial=${UPB_SERIAL:-UPB2$port}
entity=$wmi_dir/$serial.entity
link=$PWD/$port
socat_pid=

cleanup() {
    rm -f "$entity"
    if [ -n "$socat_pid" ]; then
        kill "$socat_pid" 2>/dev/null
        wait "$socat_pid" 2>/dev/null
    fi
    rm -f "$link"
}
trap cleanup EXIT
trap 'exit 143' TERM
trap 'exit 130' INT

# socat reads ',' ':' and other marks in an address as its own syntax: they are escaped with a
# backslash. It splits the EXEC command line at spaces.
escape() {
    printf '%s' "$1" | sed 's/[^A-Za-z0-9._/-]/\\&/g'
}
command="mono $(escape "$exe")"
for option in "$@"; do
    command="$command $(escape "$option")"
done
socat "PTY,link=$(escape "$link"),raw,echo=0" "EXEC:$command" &
socat_pid=$!

for _ in $(seq 100); do
    [ -e "$link" ] && break
    kill -0 "$socat_pid" 2>/dev/null || exit 1
    sleep 0.1
done
[ -e "$link" ] || exit 1

mkdir -p "$wmi_dir"
device_id="FTDIBUS\\VID_0403+PID_6015+$serial\\0000"
printf '%s\n' "DeviceID=$device_id" "PNPDeviceID=$device_id" \
    "Name=USB Serial Port ($port)" "Pid=$socat_pid" > "$entity.tmp"
mv "$entity.tmp" "$entity"

wait "$socat_pid"
