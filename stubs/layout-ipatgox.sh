#!/bin/sh
# Lays out c:\pelrolix\ipatgo\ipatgo.exe, where ipatgox looks for ipatgo, under the folder given:
# Mono takes that path as the literal file name, here a link to a copy of the ipatgo stand-in in
# c:/pelrolix/ipatgo, so that the stat.ini which it writes beside itself is read back there.
cd "$1" || exit 1
mkdir -p c:/pelrolix/ipatgo
cp ipatgo.exe c:/pelrolix/ipatgo/ipatgo.exe
chmod +x c:/pelrolix/ipatgo/ipatgo.exe
ln -sfn c:/pelrolix/ipatgo/ipatgo.exe 'c:\pelrolix\ipatgo\ipatgo.exe'
