#!/usr/bin/env bash
# radio-line.sh - STAND-IN / TEST DOUBLE: a fake serial line with a fake radio on it.
# Not part of the real program; it lets the program talk to a radio that isn't here.
#
#   radio-line.sh start <folder> <n> <memory.dat>
#       socat makes a pty linked as <folder>/COM<n> (raw, echo=0); its other end is
#       `mono RadioEmulator.exe <memory.dat>` on stdin/stdout. A `sleep infinity` holds
#       one more open of the pty, so the program can close and reopen the port without
#       socat ending. Waits until the link exists.
#   radio-line.sh start-mute <folder> <n>
#       The same line, but its other end swallows every byte and never answers.
#   radio-line.sh stop <folder>
#       Ends what start recorded in <folder>/.radio-line.pids and removes the link.
#
# The emulator exe is looked for at <this folder>/radio/bin/Release/net48/RadioEmulator.exe
# (what build.sh makes); RADIO_EMULATOR_EXE overrides it. socat's and the emulator's
# diagnostics go to <folder>/.radio-line.log.
set -euo pipefail

here=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
exe=${RADIO_EMULATOR_EXE:-$here/radio/bin/Release/net48/RadioEmulator.exe}

usage() {
    echo "usage: $0 start <folder> <n> <memory.dat> | start-mute <folder> <n> | stop <folder>" >&2
    exit 2
}

# True when pid $1 is alive and is one of the programs this script starts.
ours() {
    local comm
    comm=$(cat "/proc/$1/comm" 2>/dev/null) || return 1
    case $comm in socat|sleep|mono|mono-sgen|cat|sh) return 0 ;; *) return 1 ;; esac
}

# Prints the pids of all descendants of pid $1.
descendants() {
    local c
    for c in $(ps -o pid= --ppid "$1" 2>/dev/null); do
        echo "$c"
        descendants "$c"
    done
}

stop_line() {
    local folder=$1 pidfile=$1/.radio-line.pids pid left i
    if [[ -f $pidfile ]]; then
        left=()
        for pid in $(cat "$pidfile"); do
            if ours "$pid"; then kill "$pid" 2>/dev/null || true; left+=("$pid"); fi
        done
        for i in $(seq 50); do
            local alive=()
            for pid in "${left[@]}"; do
                if ours "$pid" && [[ $(ps -o stat= -p "$pid" 2>/dev/null) != Z* ]]; then alive+=("$pid"); fi
            done
            left=("${alive[@]}")
            [[ ${#left[@]} -eq 0 ]] && break
            sleep 0.1
        done
        for pid in "${left[@]}"; do kill -KILL "$pid" 2>/dev/null || true; done
        rm -f "$pidfile"
    fi
    # Remove links to ptys left in the folder (only symlinks named COM<digits>).
    local link
    for link in "$folder"/COM*; do
        if [[ -L $link && $(basename "$link") =~ ^COM[0-9]+$ && $(readlink "$link") == /dev/pts/* ]]; then
            rm -f "$link"
        fi
    done
}

start_line() {
    local mode=$1 folder=$2 n=$3 mem=${4:-}
    [[ -d $folder ]] || { echo "no folder $folder" >&2; exit 1; }
    [[ $n =~ ^[0-9]+$ ]] || { echo "port number must be digits: $n" >&2; exit 1; }
    folder=$(cd "$folder" && pwd)
    local link=COM$n pidfile=$folder/.radio-line.pids log=$folder/.radio-line.log

    if [[ -f $pidfile ]]; then
        local p
        for p in $(cat "$pidfile"); do
            if ours "$p"; then echo "a line is already running in $folder; stop it first" >&2; exit 1; fi
        done
        rm -f "$pidfile"
    fi
    if [[ -e $folder/$link || -L $folder/$link ]]; then
        if [[ -L $folder/$link ]]; then rm -f "$folder/$link"
        else echo "$folder/$link exists and is not a link" >&2; exit 1; fi
    fi

    # The command after SYSTEM: is run by sh -c. Paths come in through the environment and
    # are expanded with IFS empty and globbing off, so spaces or socat's special characters
    # in them need no quoting.
    local far
    if [[ $mode == emu ]]; then
        [[ -f $exe ]] || { echo "emulator not built: $exe (run $here/build.sh)" >&2; exit 1; }
        case $mem in /*) ;; *) mem=$PWD/$mem ;; esac
        far='set -f; IFS=; exec mono $RADIO_EXE $RADIO_MEM'
    else
        far='exec cat >/dev/null'
    fi

    local socat_pid
    (
        cd "$folder"
        RADIO_EXE=$exe RADIO_MEM=$mem exec socat -d pty,link="$link",raw,echo=0 "SYSTEM:$far"
    ) </dev/null >>"$log" 2>&1 &
    socat_pid=$!

    local i
    for i in $(seq 100); do
        [[ -L $folder/$link ]] && break
        kill -0 "$socat_pid" 2>/dev/null || { echo "socat ended; see $log" >&2; exit 1; }
        sleep 0.1
    done
    [[ -L $folder/$link ]] || { kill "$socat_pid"; echo "no link $folder/$link; see $log" >&2; exit 1; }

    # One more open of the pty, held by a process that never reads it.
    sleep infinity <>"$folder/$link" >/dev/null 2>&1 &
    local holder=$!

    # socat forks a child that runs sh, which execs the far end; record them too.
    local kids=""
    for i in $(seq 50); do
        kids=$(descendants "$socat_pid" | tr '\n' ' ')
        [[ $(wc -w <<<"$kids") -ge 2 ]] && break
        sleep 0.1
    done
    printf '%s\n' "$holder" "$socat_pid" $kids >"$pidfile"
    echo "radio line ($mode) on $folder/$link -> $(readlink "$folder/$link"); pids $(tr '\n' ' ' <"$pidfile")"
}

case ${1:-} in
    start)      [[ $# -eq 4 ]] || usage; start_line emu "$2" "$3" "$4" ;;
    start-mute) [[ $# -eq 3 ]] || usage; start_line mute "$2" "$3" ;;
    stop)       [[ $# -eq 2 ]] || usage; stop_line "$2" ;;
    *)          usage ;;
esac
