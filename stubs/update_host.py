#!/usr/bin/env python3
"""Stand-in for the software-update web host, which can't be had: serves upgrade/<name> from FOLDER
over HTTPS, with a certificate of its own for www.softwareupdates.example.

    python3 stubs/update_host.py FOLDER [PORT] [TRUST]     (port 8080 unless given, TRUST = FOLDER)

Upgrade.exe asks https://www.softwareupdates.example/upgrade/<name>; point that host at this one with
http_proxy=http://127.0.0.1:PORT/ in Upgrade.exe's environment (Mono's WebClient honours it and
opens the tunnel with CONNECT; a request outside the tunnel gets 404). At its start the stand-in
makes its certificate with Debian's openssl and writes it into TRUST/.mono/new-certs/Trust, the
store of trusted certificates that Mono reads with XDG_CONFIG_HOME=TRUST; without that, Mono
refuses the certificate.
"""
import http.server
import os
import shutil
import ssl
import subprocess
import sys
import tempfile
import urllib.parse

FOLDER = sys.argv[1]
PORT = int(sys.argv[2]) if len(sys.argv) > 2 else 8080
TRUST = sys.argv[3] if len(sys.argv) > 3 else FOLDER
HOST = "www.softwareupdates.example"

keys = tempfile.mkdtemp()
key, cert = os.path.join(keys, "key.pem"), os.path.join(keys, "cert.pem")
subprocess.run(["openssl", "req", "-x509", "-newkey", "rsa:2048", "-nodes", "-days", "30", "-subj", "/CN=" + HOST,
                "-addext", "subjectAltName=DNS:" + HOST, "-keyout", key, "-out", cert], check=True, capture_output=True)
name = subprocess.run(["openssl", "x509", "-hash", "-noout", "-in", cert], check=True, capture_output=True, text=True).stdout.strip()
os.makedirs(os.path.join(TRUST, ".mono", "new-certs", "Trust"), exist_ok=True)
shutil.copy(cert, os.path.join(TRUST, ".mono", "new-certs", "Trust", name + ".0"))
tls = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
tls.load_cert_chain(cert, key)


class Handler(http.server.BaseHTTPRequestHandler):
    def do_CONNECT(self):
        self.send_response(200)
        self.end_headers()
        self.request = tls.wrap_socket(self.request, server_side=True)
        self.setup()
        self.close_connection = False

    def do_GET(self):
        path = urllib.parse.urlsplit(self.path).path
        name = path[len("/upgrade/"):]
        file = os.path.join(FOLDER, name)
        if not isinstance(self.request, ssl.SSLSocket) or not path.startswith("/upgrade/") or "/" in name or not os.path.isfile(file):
            self.send_error(404)
            return
        with open(file, "rb") as f:
            data = f.read()
        self.send_response(200)
        self.send_header("Content-Length", str(len(data)))
        self.end_headers()
        self.wfile.write(data)


http.server.ThreadingHTTPServer(("127.0.0.1", PORT), Handler).serve_forever()
