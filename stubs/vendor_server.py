#!/usr/bin/env python3
"""Stand-in for the vendor's web server, for running GalnoTec where that server cannot be had.

Listens on 127.0.0.1 only; the program reaches it as its HTTP proxy (http_proxy=http://127.0.0.1:PORT),
so the fixed addresses in src/ stay as they are. It serves the files under stubs/vendor_www/<host>/<path>
(the query string is ignored) and answers 404 for a missing file, so a purchase code is never found
revoked. As the licence server it always refuses: every purchase-code check under /@keyauth/ gets a
refusal, whatever the code, and no file or setting changes that.

Usage: python3 stubs/vendor_server.py [port] [folder]   (default 8642 and stubs/vendor_www)
"""
import os
import sys
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import urlsplit, unquote

RAIZ = os.path.join(os.path.dirname(os.path.abspath(__file__)), "vendor_www")
NEGATIVA = b"INVALID PURCHASE CODE"


class Manejador(BaseHTTPRequestHandler):
    def do_GET(self):
        partes = urlsplit(self.path)
        host = (partes.hostname or self.headers.get("Host", "").split(":")[0]).lower()
        ruta = unquote(partes.path)
        if ruta.startswith("/@keyauth/"):
            self.responder(200, NEGATIVA)
            return
        fichero = os.path.normpath(os.path.join(RAIZ, host, ruta.lstrip("/")))
        if not fichero.startswith(RAIZ + os.sep) or not os.path.isfile(fichero):
            self.responder(404, b"Not found")
            return
        with open(fichero, "rb") as f:
            self.responder(200, f.read())

    def responder(self, codigo, cuerpo):
        self.send_response(codigo)
        self.send_header("Content-Type", "text/html")
        self.send_header("Content-Length", str(len(cuerpo)))
        self.end_headers()
        self.wfile.write(cuerpo)


if __name__ == "__main__":
    puerto = int(sys.argv[1]) if len(sys.argv) > 1 else 8642
    if len(sys.argv) > 2:
        RAIZ = os.path.abspath(sys.argv[2])
    ThreadingHTTPServer(("127.0.0.1", puerto), Manejador).serve_forever()
