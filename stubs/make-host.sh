#!/usr/bin/env bash
# Stand-in for the game's folder, which the program patches and starts from (EnvPath). Makes it in
# folder $1 from the launcher stand-in $2: the launcher under every name the program starts,
# CBconfig2 (S1874823777) as a resource zip, CBconfig3 (S1874823667) holding a 16-entry table,
# the staged copies (suffix S1874828765) that Uninstall puts in place, and S1874828725, the file it
# copies in when there is none.
set -e
host=$1
mkdir -p "$host"
for name in Fallout4Launcher.exe S1874828396 S1874828408; do cp "$2" "$host/$name"; done
python3 - "$host" <<'PY'
import sys, zipfile
host = sys.argv[1] + "/"
with zipfile.ZipFile(host + "S1874823777", "w") as z:
    z.writestr("bsaEN/7001/1033", "<CharmBar />")
table = bytes(b for i in range(16) for b in (0x10 + i, 0x20, 0x30, 0x40))
with open(host + "S1874823667", "wb") as f:
    f.write(b"CBDB" + table + b"END")
for name in ("S1874823777", "S1874823667"):
    data = open(host + name, "rb").read()
    open(host + name + "S1874828765", "wb").write(data)
open(host + "S1874828725", "wb").write(open(host + "S1874823777", "rb").read())
PY
