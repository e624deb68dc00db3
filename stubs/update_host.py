#!/usr/bin/env python3
"""Stand-in for the software-update web host, which can't be had: serves upgrade/<name> from FOLDER.

    python3 stubs/update_host.py FOLDER [PORT]     (port 8080 unless given)

Upgrade.exe asks http://www.softwareupdates.example/upgrade/<name>; point that host at this one with
http_proxy=http://127.0.0.1:PORT/ in Upgrade.exe's environment (Mono's WebClient honours it).
"""
import http.server
import os
import sys
import urllib.parse

FOLDER = sys.argv[1]
PORT = int(sys.argv[2]) if len(sys.argv) > 2 else 8080


class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        path = urllib.parse.urlsplit(self.path).path
        name = path[len("/upgrade/"):]
        file = os.path.join(FOLDER, name)
        if not path.startswith("/upgrade/") or "/" in name or not os.path.isfile(file):
            self.send_error(404)
            return
        with open(file, "rb") as f:
            data = f.read()
        self.send_response(200)
        self.send_header("Content-Length", str(len(data)))
        self.end_headers()
        self.wfile.write(data)


http.server.ThreadingHTTPServer(("127.0.0.1", PORT), Handler).serve_forever()
