#!/usr/bin/env python3
"""Stand-in for the web servers the parts reach by name: www.brasavio.com (002_CALTARIX's online check and
data file), www.northwind.example, live.sysinternals.com, www.dropbox.com and www.helpdesk.example (009_BraraVo's
online check and tool downloads), www.vendor.example and downloads.vendor.example (003_MiroTro's online check
and the installers its data file names).

usage: download-server.py <run folder> [command ...]

Answers HTTPS on port 443 of a loopback address of its own (127.x.y.z from the run folder's path, the next one
when that is taken) with a certificate for those names signed by the run's CA (<run>/ca, made by suite-env.sh).
While it runs, <run>/hosts (suite-env.sh's /etc/hosts) maps the names to that address; when it stops, however
it stops, the lines go and the run is offline again. It serves by the code's own address: the shipped
003_MiroTro/src/IXRORIOData.ini at 002's address, the installer stand-in (stubs/Installer, which logs "installed
<its file name> <args>") under each file name the parts download, CrystalDiskInfo.zip as a zip holding it.
With a command, it runs the command and stops when it ends; without, it prints "serving <address>" and serves
until it is killed."""
import fcntl, http.server, io, os, re, ssl, subprocess, sys, threading, urllib.parse, zipfile, zlib

STUBS = os.path.dirname(os.path.abspath(__file__))
SHIPPED = os.path.join(STUBS, "..", "003_MiroTro", "src", "IXRORIOData.ini")
INSTALLER = os.path.join(STUBS, "Installer", "bin", "Debug", "net48", "StandInInstaller.exe")
DATA_FILE = "https://www.brasavio.com/download/ixrorio/ixrorio13/IXRORIOData.ini"
TOOLS = ["https://live.sysinternals.com/autoruns.exe", "https://live.sysinternals.com/procexp.exe",
         "https://www.dropbox.com/s/x8suvgexhj8xocm/wushowhide.diagcab?raw=1",
         "https://www.northwind.example/download/tools/NetworkShare.exe"]
ZIP = "https://www.helpdesk.example/download/example/CrystalDiskInfo.zip"
PINGED_ONLY = ["www.northwind.example", "www.vendor.example"]


def served():
    """Each address the code downloads from -> the bytes served there."""
    installer = open(INSTALLER, "rb").read()
    shipped = open(SHIPPED, "rb").read()
    zipped = io.BytesIO()
    with zipfile.ZipFile(zipped, "w") as z:
        z.writestr("CrystalDiskInfo.exe", installer)
    out = {DATA_FILE: shipped, ZIP: zipped.getvalue()}
    for url in TOOLS + re.findall(r"\.URL=(\S+)", shipped.decode("utf-8")):
        out[urllib.parse.unquote(url)] = installer
    return out


class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        host = (self.headers.get("Host") or "").split(":")[0]
        body = self.server.files.get(urllib.parse.unquote("https://%s%s" % (host, self.path)))
        if body is None:
            self.send_error(404)
            return
        self.send_response(200)
        self.send_header("Content-Type", "application/octet-stream")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def log_message(self, *args):
        pass


def edit_hosts(run, mark, add=""):
    """Drops the lines ending in mark from <run>/hosts and appends add, in place (the bind mount sees it)."""
    with open(os.path.join(run, "hosts"), "r+") as f:
        fcntl.flock(f, fcntl.LOCK_EX)
        lines = [l for l in f.read().splitlines(True) if not l.rstrip().endswith(mark)]
        f.seek(0)
        f.truncate()
        f.write("".join(lines) + add)


def main():
    run, command = os.path.abspath(sys.argv[1]), sys.argv[2:]
    files = served()
    names = sorted({urllib.parse.urlsplit(u).hostname for u in files} | set(PINGED_ONLY))
    mark = "# download-server %d" % os.getpid()
    alive_r, alive_w = os.pipe()
    if os.fork() == 0:  # unmaps the names once the server is gone: its end of the pipe closes however it ends
        os.close(alive_w)
        os.read(alive_r, 1)
        edit_hosts(run, mark)
        os._exit(0)
    os.close(alive_r)
    h = zlib.crc32(run.encode())
    for i in range(1000):
        n = h + i
        address = "127.%d.%d.%d" % (n >> 16 & 0xff or 1, n >> 8 & 0xff, n % 254 + 1)
        try:
            server = http.server.ThreadingHTTPServer((address, 443), Handler)
            break
        except OSError:
            continue
    server.files = files
    key, crt = (os.path.join(run, "ca", "server-%d.%s" % (os.getpid(), ext)) for ext in ("key", "crt"))
    subprocess.run(["openssl", "req", "-x509", "-newkey", "rsa:2048", "-nodes", "-days", "30", "-subj",
                    "/CN=" + names[0], "-addext", "subjectAltName=" + ",".join("DNS:" + n for n in names),
                    "-CA", os.path.join(run, "ca", "ca.crt"), "-CAkey", os.path.join(run, "ca", "ca.key"),
                    "-keyout", key, "-out", crt], check=True, capture_output=True)
    context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    context.load_cert_chain(crt, key)
    os.remove(key), os.remove(crt)
    server.socket = context.wrap_socket(server.socket, server_side=True)
    edit_hosts(run, mark, "".join("%s %s %s\n" % (address, n, mark) for n in names))
    if not command:
        print("serving %s" % address, flush=True)
        server.serve_forever()
    threading.Thread(target=server.serve_forever, daemon=True).start()
    sys.exit(subprocess.call(command))


if __name__ == "__main__":
    main()
