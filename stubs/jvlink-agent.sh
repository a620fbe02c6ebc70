#!/bin/sh
# Stand-in for the JV-Link agent, the resident process that JV-Link needs and that ipatgox looks up
# by the name JVLinkagent: a copy of sleep under that name, in the folder given, that does nothing
# until it is ended. (Mono names a process after its executable, so a Mono program can't be it.)
cp /bin/sleep "$1/JVLinkagent"
exec "$1/JVLinkagent" infinity
