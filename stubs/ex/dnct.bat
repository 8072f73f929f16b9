#!/bin/sh
# Stand-in for the outside decryption tool c:\ex\dnct.bat: decrypts c:\ex\ok.txt, made by enct.bat,
# into c:\ex\dk.txt with Debian's openssl under the same passphrase.
# Runs in the program's current folder, where Mono keeps the c:\ex files under those literal names.
sed '1s/^\xEF\xBB\xBF//' 'c:\ex\ok.txt' | openssl enc -d -aes-256-cbc -pbkdf2 -a -pass pass:steganography-x -out 'c:\ex\dk.txt'
