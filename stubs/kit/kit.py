#!/usr/bin/env python3
"""Stand-in for the BELLATRO sensor kit, a device. It serves a pseudo-terminal under a port name
that the dashboard lists (a link such as /dev/ttyUSB0) and writes the lines of the file it is
given to it, over and over, one line every PACE seconds, ending each with a carriage return and a
newline as the kit's Arduino does. The dashboard opens the link like a serial port; Mono needs
stubs/kit/ttyshim.c preloaded for that (see the README).

usage: kit.py FILE [PORT] [PACE]      (defaults: /dev/ttyUSB0, 0.05)
"""
import os, pty, signal, sys, time, tty

path = sys.argv[1]
port = sys.argv[2] if len(sys.argv) > 2 else '/dev/ttyUSB0'
pace = float(sys.argv[3]) if len(sys.argv) > 3 else 0.05
lines = [line.rstrip('\r\n') for line in open(path) if line.strip()]
master, slave = pty.openpty()
tty.setraw(slave)
if os.path.lexists(port):
    os.remove(port)
os.symlink(os.ttyname(slave), port)
signal.signal(signal.SIGTERM, lambda *_: sys.exit(0))
print('kit stand-in: serving %s on %s' % (path, port), flush=True)
try:
    while True:
        for line in lines:
            os.write(master, (line + '\r\n').encode())
            time.sleep(pace)
finally:
    os.remove(port)
