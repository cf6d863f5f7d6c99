#!/bin/bash
# Starts the stand-ins (see README): the device on a pty linked at /dev/ttyUSB0, and the FTP
# servers for firmware, device protocol (127.0.0.1) and server log (127.0.0.2), each on a fresh
# scratch copy of stubs/ftp. Needs root (port 21, /etc/hosts, /dev). Run again to restart them.
set -e
STUBS="$(cd "$(dirname "$0")" && pwd)"
SCRATCH=/tmp/passcontrol-standins
mkdir -p "$STUBS/bin"
[ "$STUBS/bin/ptyshim.so" -nt "$STUBS/ptyshim.c" ] || gcc -shared -fPIC -o "$STUBS/bin/ptyshim.so" "$STUBS/ptyshim.c" -ldl
dotnet build -nologo -v q "$STUBS/device/Device.vbproj" >/dev/null

for h in ftp.firmware.example protocol-server.example www.protocol-server.example; do
    grep -q "[[:space:]]$h\$" /etc/hosts || echo "127.0.0.1 $h" >> /etc/hosts
done
for h in logserver.example www.logserver.example; do
    grep -q "[[:space:]]$h\$" /etc/hosts || echo "127.0.0.2 $h" >> /etc/hosts
done

for pid in "$SCRATCH"/*.pid; do [ -f "$pid" ] && kill "$(cat "$pid")" 2>/dev/null || true; done
sleep 0.5
rm -rf "$SCRATCH" /dev/ttyUSB0 && mkdir -p "$SCRATCH"
for srv in firmware log; do
    cp -r "$STUBS/ftp" "$SCRATCH/$srv"
    mkdir -p "$SCRATCH/$srv/winControl/PassControl/Standard/TestProtocol"
done
/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -w -d "$SCRATCH/firmware" \
    -u FTP_USER_PLACEHOLDER -P FTP_PASSWORD_PLACEHOLDER >"$SCRATCH/firmware.log" 2>&1 &
echo $! > "$SCRATCH/firmware.pid"
/usr/bin/python3 -m pyftpdlib -i 127.0.0.2 -p 21 -w -d "$SCRATCH/log" \
    -u YOUR_FTP_USER -P YOUR_FTP_PASSWORD >"$SCRATCH/log.log" 2>&1 &
echo $! > "$SCRATCH/log.pid"
socat PTY,link=/dev/ttyUSB0,raw,echo=0 EXEC:"mono $STUBS/device/bin/Debug/net48/Device.exe" \
    >"$SCRATCH/device.log" 2>&1 &
echo $! > "$SCRATCH/device.pid"
for i in $(seq 50); do [ -e /dev/ttyUSB0 ] && break; sleep 0.1; done
sleep 1
