#!/usr/bin/env python3
"""Stand-in for the software vendors' download server that 003_MiroTro downloads installers from.

usage: download-server.py <run folder> [command ...]

Serves HTTP on 127.0.0.1 (a free port): GET /software/<name>.exe answers the stand-in installer
(stubs/Installer, which logs "installed <name> <args>" when started) under that name. Before serving
it writes the run folder's copy of the data file, ProgramData/Northwind Tech/IXRORIO/IXRORIOData.ini:
the keys of the shipped 003_MiroTro/src/IXRORIOData.ini, their vendor address pointed at this server
(other keys of the file stay). With a command, it runs the command and stops when it ends; without,
it prints "port <n>" and serves until it is killed."""
import http.server, os, re, subprocess, sys, threading, urllib.parse

STUBS = os.path.dirname(os.path.abspath(__file__))
SHIPPED = os.path.join(STUBS, "..", "003_MiroTro", "src", "IXRORIOData.ini")
INSTALLER = os.path.join(STUBS, "Installer", "bin", "Debug", "net48", "StandInInstaller.exe")
VENDOR = "https://downloads.vendor.example"


class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        name = urllib.parse.unquote(self.path.rsplit("/", 1)[-1])
        if not self.path.startswith("/software/") or not name.lower().endswith(".exe"):
            self.send_error(404)
            return
        with open(INSTALLER, "rb") as f:
            body = f.read()
        self.send_response(200)
        self.send_header("Content-Type", "application/octet-stream")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def log_message(self, *args):
        pass


def write_data_file(run, port):
    """Merges the shipped keys, pointed at this server, into the run's [MAIN] section."""
    keys = {}
    for line in open(SHIPPED, encoding="utf-8"):
        m = re.match(r"([^;\[=\s][^=]*)=(.*)", line.strip())
        if m:
            keys[m.group(1)] = m.group(2).replace(VENDOR, "http://127.0.0.1:%d" % port)
    folder = os.path.join(run, "ProgramData", "Northwind Tech", "IXRORIO")
    os.makedirs(folder, exist_ok=True)
    path = os.path.join(folder, "IXRORIOData.ini")
    lines = open(path, encoding="utf-8").read().splitlines() if os.path.exists(path) else []
    lines = [l for l in lines if l.split("=", 1)[0] not in keys]
    if "[MAIN]" not in lines:
        lines.append("[MAIN]")
    at = lines.index("[MAIN]") + 1
    lines[at:at] = ["%s=%s" % kv for kv in keys.items()]
    with open(path, "w", encoding="utf-8", newline="\r\n") as f:
        f.write("\n".join(lines) + "\n")


def main():
    run, command = sys.argv[1], sys.argv[2:]
    server = http.server.ThreadingHTTPServer(("127.0.0.1", 0), Handler)
    write_data_file(os.path.abspath(run), server.server_address[1])
    if not command:
        print("port %d" % server.server_address[1], flush=True)
        server.serve_forever()
    threading.Thread(target=server.serve_forever, daemon=True).start()
    sys.exit(subprocess.call(command))


if __name__ == "__main__":
    main()
