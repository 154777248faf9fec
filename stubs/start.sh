#!/usr/bin/env bash
# Start script for this machine (Linux and Mono standing in for Windows), and a stand-in for
# the Windows state the program expects: it builds winapi.c into libuser32.so and
# libadvapi32.so beside the exe (the shut down / restart / log off calls of modToken),
# creates HKCU\Software\Microsoft\Windows\CurrentVersion\Run in Mono's registry (every
# Windows has it; the program opens it for writing), points Mono's local settings folder at
# its roaming one (Mono saves the roaming settings OnStartup and PasswordType but reads only
# the local file back, where Windows reads both), lets the code's backslash paths stand
# (MONO_IOMAP=all) and runs the program with the arguments given (-startup passes through).
# Build first: dotnet build src
set -e
here=$(cd "$(dirname "$0")" && pwd)
bin="$here/../src/bin/Debug"
for lib in user32 advapi32; do
    [ "$bin/lib$lib.so" -nt "$here/winapi.c" ] || gcc -shared -fPIC -o "$bin/lib$lib.so" "$here/winapi.c"
done
mkdir -p "$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run"
mkdir -p "$HOME/.config/FastShoutDownTimer" "$HOME/.local/share"
[ -e "$HOME/.local/share/FastShoutDownTimer" ] || ln -s "$HOME/.config/FastShoutDownTimer" "$HOME/.local/share/FastShoutDownTimer"
export MONO_IOMAP=all
cd "$bin"
exec mono FastShoutDownTimer.exe "$@"
