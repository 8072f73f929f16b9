#!/bin/sh
# Stand-in for the outside encryption tool c:\ex\enct.bat: encrypts c:\ex\enct.txt into c:\ex\ok.txt
# (AES-256 with Debian's openssl, base64 text) under the passphrase that the stand-in holds.
# Runs in the program's current folder, where Mono keeps the c:\ex files under those literal names.
sed '1s/^\xEF\xBB\xBF//' 'c:\ex\enct.txt' | openssl enc -aes-256-cbc -pbkdf2 -a -pass pass:steganography-x -out 'c:\ex\ok.txt'
