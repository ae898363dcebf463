#!/usr/bin/env bash
# The Windows stand-in environment: prepares the run folder $1 and runs the rest of the command
# line in it. The folder gets ProgramData with the suite's shared folder, the Mono registry seeded
# from stubs/registry-seed.txt ("Common AppData" = the run folder's ProgramData), a home folder,
# the stand-ins' log (standins.log) and path/, where the URIs of stubs/uris.txt and the names of
# stubs/windows-programs.txt are linked to their stand-ins. Starts Xvfb when DISPLAY is unset.
# The command runs in a mount namespace of its own (unshare -m) where /etc/hosts is the run's copy,
# <run>/hosts, to which download-server.py adds its names while it runs; a CA made for the run
# (<run>/ca, which signs that server's certificate) is trusted by Mono through XDG_CONFIG_HOME=<run>/config.
set -e
stubs=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$1"
run=$(cd "$1" && pwd)
shift
mkdir -p "$run/ProgramData/Northwind Tech/IXRORIO" "$run/home/Desktop" "$run/registry"
ln -sfn Desktop "$run/home/desktop" # Windows paths ignore case: %USERPROFILE%\desktop is the Desktop
while IFS='|' read -r key name type value; do
    [ -n "$key" ] && [ "${key#\#}" = "$key" ] || continue
    dir="$run/registry/LocalMachine/$(printf '%s' "$key" | tr 'A-Z\\' 'a-z/')"
    mkdir -p "$dir"
    file="$dir/values.xml"
    [ -f "$file" ] || printf '<values>\n</values>\n' > "$file"
    grep -q "name=\"$name\"" "$file" && continue
    value=${value//@RUN@/$run}
    sed -i "s|</values>|<value name=\"$name\"\ntype=\"$type\">$value</value>\n</values>|" "$file"
done < "$stubs/registry-seed.txt"
touch "$run/standins.log"
link() { # $1 list, $2 stand-in: each name of the list becomes a link to it in $run/path (on PATH); a name
    # that another one's path passes through (an address and its longer children) goes to $run/path2
    grep -v '^#' "$stubs/$1" | while read -r name; do
        [ -n "$name" ] || continue
        for dir in "$run/path" "$run/path2"; do
            mkdir -p "$(dirname "$dir/$name")" 2>/dev/null && [ ! -d "$dir/$name" ] && break
        done
        ln -sf "$stubs/$2" "$dir/$name"
    done
}
link uris.txt shell-open
link windows-programs.txt windows-program
# Mono's shell-execute start of C:\A\B runs /A/B (drive dropped, case kept): the programs the parts start
# by such paths are linked there, if missing (/usr/share is Mono's CommonApplicationData)
root() { [ -e "$1" ] || { mkdir -p "$(dirname "$1")" && ln -sf "$stubs/$2" "$1"; } 2>/dev/null || true; }
root /windows/system32/cmd.exe cmd.exe # 003_MiroTro's winget calls
root /Windows/System32/cmd.exe cmd.exe # 009_BraraVo's Repair Microsoft Store (WSReset)
for name in /Windows/System32/Taskmgr.exe /windows/system32/comexp.msc /windows/system32/gpedit.msc; do root $name windows-program; done
[ ! -L "/usr/share/Northwind Tech/IXRORIO/Web" ] || rm -f "/usr/share/Northwind Tech/IXRORIO/Web" # earlier runs' link to 006's folder
root "/usr/share/Northwind Tech/IXRORIO/Web/SelviNix.exe" installed-part # 009's Password buttons
root "/Program Files/Northwind Tech/Northwind Helpdesk/BraraVo.exe" installed-part # 006's close
root "/Program Files/Northwind Tech/Northwind Helpdesk/Northwind Helpdesk.exe" bin/suite-program
cp /etc/hosts "$run/hosts"
if [ ! -f "$run/ca/ca.crt" ]; then
    mkdir -p "$run/ca"
    openssl req -x509 -newkey rsa:2048 -nodes -days 30 -subj "/CN=Suite run CA" -keyout "$run/ca/ca.key" \
        -out "$run/ca/ca.crt" 2>/dev/null
    XDG_CONFIG_HOME="$run/config" cert-sync --quiet --user "$run/ca/ca.crt" >/dev/null
fi
export XDG_CONFIG_HOME="$run/config"
export MONO_IOMAP=all MONO_REGISTRY_PATH="$run/registry" STANDIN_LOG="$run/standins.log" RUN_DIR="$run"
export PATH="$stubs:$stubs/bin:$PATH:$run/path:$run/path2" LD_LIBRARY_PATH="$stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
export USERPROFILE="$run/home" XDG_DESKTOP_DIR="$run/home/Desktop" # Mono's SpecialFolder.Desktop, as on Windows
if [ -z "${DISPLAY:-}" ]; then
    exec 3< <(Xvfb -displayfd 1 -screen 0 1280x1024x24 -nolisten tcp 2>/dev/null & echo "pid $!")
    read -r _ xvfb <&3
    read -r n <&3
    export DISPLAY=":$n"
    trap 'kill $xvfb 2>/dev/null' EXIT
fi
unshare -m sh -c 'mount --bind "$0" /etc/hosts && exec "$@"' "$run/hosts" "$@"
