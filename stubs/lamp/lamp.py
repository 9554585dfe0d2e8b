#!/usr/bin/python3
"""Stand-in for the RGB lamp on COM4 (9600 baud): makes a pseudo-terminal with a link named COM4
in the given folder (the program's), and records every byte the program sends to lamp.log there
and to its own output. Its own end of the terminal stays open, so the program may close and open
the port again. It first builds ptyshim.so beside itself, which the program needs in LD_PRELOAD."""
import os, subprocess, sys, tty

here = os.path.dirname(os.path.abspath(__file__))
subprocess.run(['gcc', '-shared', '-fPIC', '-o', os.path.join(here, 'ptyshim.so'), os.path.join(here, 'ptyshim.c'), '-ldl'], check=True)
folder = sys.argv[1] if len(sys.argv) > 1 else '.'
os.makedirs(folder, exist_ok=True)
lamp, port = os.openpty()
tty.setraw(port)
link = os.path.join(folder, 'COM4')
if os.path.lexists(link):
    os.remove(link)
os.symlink(os.ttyname(port), link)
with open(os.path.join(folder, 'lamp.log'), 'ab') as log:
    while True:
        received = os.read(lamp, 1024)
        log.write(received)
        log.flush()
        sys.stdout.buffer.write(received)
        sys.stdout.flush()
