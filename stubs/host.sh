# Sourced by start.sh and test.sh: sets up on Linux what EOLO takes from Windows and its hardware,
# using the stand-ins of this folder (see README).
stubs="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
# The user's Run key that Settings opens: Windows always has it, Mono's registry starts empty.
mkdir -p "$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run"
# Paths written as appPath + "\settings.eolo".
export MONO_IOMAP=all
# The hwmon folder of stubs/ where the machine has none.
if ! ls /sys/class/hwmon/*/name >/dev/null 2>&1; then export HWMON_ROOT="${HWMON_ROOT:-$stubs/hwmon}"; fi
# Lets Mono open a pty as a serial port.
mkdir -p "$stubs/bin"
cc -shared -fPIC -o "$stubs/bin/ptyshim.so" "$stubs/ptyshim.c" -ldl
export LD_PRELOAD="$stubs/bin/ptyshim.so"

