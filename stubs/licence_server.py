#!/usr/bin/env python3
"""Stand-in for the product's server, which can't be had. It is a licence server, so it always
refuses: it answers every login (COMM11) with COMM13, and nothing more. It prints what it receives,
and "closed" when a program that sent something closes the connection.

    python3 stubs/licence_server.py [PORT]     (port 3100 unless given, on 127.0.0.1)
"""
import socketserver
import sys

PORT = int(sys.argv[1]) if len(sys.argv) > 1 else 3100


class Handler(socketserver.BaseRequestHandler):
    def handle(self):
        received = False
        while True:
            data = self.request.recv(10025)
            if not data:
                if received:
                    print("closed", flush=True)
                return
            received = True
            print(data.decode("ascii", "replace"), flush=True)
            if data.startswith(b"COMM11"):
                self.request.sendall(b"COMM13*")


socketserver.ThreadingTCPServer.allow_reuse_address = True
socketserver.ThreadingTCPServer(("127.0.0.1", PORT), Handler).serve_forever()
