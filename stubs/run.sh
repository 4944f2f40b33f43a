#!/usr/bin/env bash
# Stand-in host, not part of the program: runs a command (the program, or its tests) beside the
# player stand-in. It builds the stand-ins, creates the licence registry key with an empty Value
# (the trial) when the key is absent, starts the player in a private mount namespace with its
# version file bound over it, runs the command there (under Xvfb when there is no display), and
# stops the player when the command ends. `run.sh --player` (re)starts the player alone, inside
# that namespace.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
out=$here/bin
exe=$out/PotPlayerMini.exe
export PLAYER_STUB_SOCKET=$out/player.sock PLAYER_STUB_LOG=$out/player.log PLAYER_STUB_RUN=$here/run.sh

start_player() {
    umount "$exe" 2>/dev/null || true
    rm -f "$PLAYER_STUB_SOCKET"
    # The subshell waits on the player, so a player that ends is reaped and seen as exited.
    ( "$exe" "$PLAYER_STUB_SOCKET" >> "$PLAYER_STUB_LOG" 2>&1 & wait ) > /dev/null 2>&1 &
    for _ in $(seq 50); do [ -S "$PLAYER_STUB_SOCKET" ] && break; sleep 0.1; done
    mount --bind "$out/version.dll" "$exe"
}

if [ "${1:-}" = "--player" ]; then
    start_player
    exit 0
fi

if [ -z "${PLAYER_STUB_NAMESPACE:-}" ]; then
    mkdir -p "$out"
    gcc -O2 -o "$exe" "$here/player.c"
    gcc -O2 -shared -fPIC -o "$out/libuser32.so" "$here/user32.c" -lgdiplus
    gcc -O2 -shared -fPIC -o "$out/libkernel32.so" "$here/kernel32.c"
    gcc -O2 -shared -fPIC -o "$out/libShell32.so" "$here/shell32.c" -lgdiplus
    mcs -nologo -target:library -out:"$out/version.dll" "$here/version.cs"
    key=/etc/mono/registry/LocalMachine/software/wow6432node/specialcontroll
    if [ ! -e "$key/values.xml" ]; then
        mkdir -p "$key"
        printf '<values>\n<value name="Value"\ntype="string"/>\n</values>\n' > "$key/values.xml"
    fi
    PLAYER_STUB_NAMESPACE=1 exec unshare -m --propagation private "$0" "$@"
fi

: > "$PLAYER_STUB_LOG"
start_player
trap 'pkill -f "^$exe " || true' EXIT
export LD_LIBRARY_PATH=$out${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH} LD_PRELOAD=$out/libkernel32.so MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
    "$@"
else
    xvfb-run -a -s "-screen 0 1280x900x24" "$@"
fi
