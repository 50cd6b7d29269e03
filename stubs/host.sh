# Sourced by start.sh and test.sh: sets up on Linux what EOLO takes from Windows and its hardware,
# using the stand-ins of this folder (see README).
stubs="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
# The Run key that Settings opens: Windows always has it, Mono's registry starts empty.
mkdir -p /etc/mono/registry/LocalMachine/software/microsoft/windows/currentversion/run
# Paths written as appPath + "\settings.eolo".
export MONO_IOMAP=all
# The hwmon folder of stubs/ where the machine has none.
if ! ls /sys/class/hwmon/*/name >/dev/null 2>&1; then export HWMON_ROOT="${HWMON_ROOT:-$stubs/hwmon}"; fi
# Lets Mono open a pty as a serial port.
mkdir -p "$stubs/bin"
cc -shared -fPIC -o "$stubs/bin/ptyshim.so" "$stubs/ptyshim.c" -ldl
export LD_PRELOAD="$stubs/bin/ptyshim.so"

# The EOLO device stand-in behind a socat pty pair whose near end is /dev/ttyUSB0.
start_device() {
    dotnet build -c Release -v q "$stubs/EoloDevice/EoloDevice.vbproj" >/dev/null
    socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link="$stubs/bin/eolo-device" &
    socat_pid=$!
    for _ in $(seq 50); do [ -e "$stubs/bin/eolo-device" ] && break; sleep 0.1; done
    mono "$stubs/EoloDevice/bin/Release/net48/EoloDevice.exe" "$stubs/bin/eolo-device" &
    device_pid=$!
    trap 'kill $device_pid $socat_pid 2>/dev/null' EXIT
}
