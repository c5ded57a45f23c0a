#!/usr/bin/env python3
"""Stand-in for the outside servers the checker talks to: the HTTP proxies a user gives and the
two sites behind them (httpbin.org's /get, ipinfo.io's /ip). One HTTP proxy on 127.0.0.1 that
answers for those sites itself, from the request: CONNECT opens TLS on a throwaway self-signed
certificate, a plain absolute-URI GET is answered directly, and a missing or wrong Basic login
is refused with 407 when one is set.

    python3 stubs/proxy.py PORT [USER:PASSWORD]
"""
import base64, json, os, ssl, subprocess, sys, tempfile
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import parse_qs, urlsplit


class Handler(BaseHTTPRequestHandler):
    protocol_version = 'HTTP/1.1'
    tunnel = False  # True inside a CONNECT tunnel, where the login was already checked

    def allowed(self):
        login = self.server.login
        if self.tunnel or login is None:
            return True
        given = self.headers.get('Proxy-Authorization', '')
        if given == 'Basic ' + base64.b64encode(login.encode()).decode():
            return True
        self.send_response(407)
        self.send_header('Proxy-Authenticate', 'Basic realm="proxy"')
        self.send_header('Content-Length', '0')
        self.end_headers()
        return False

    def do_CONNECT(self):
        if not self.allowed():
            return
        self.send_response(200, 'Connection established')
        self.end_headers()
        tls = self.server.tls.wrap_socket(self.connection, server_side=True)
        inner = type('Tunnel', (Handler,), {'tunnel': True})
        inner(tls, self.client_address, self.server)
        self.close_connection = True

    def do_GET(self):
        if not self.allowed():
            return
        url = urlsplit(self.path)
        if url.path == '/ip':
            body, kind = self.client_address[0] + '\n', 'text/plain'
        elif url.path == '/get':
            args = {k: v[0] if len(v) == 1 else v for k, v in parse_qs(url.query).items()}
            body = json.dumps({'args': args, 'headers': dict(self.headers.items()),
                               'origin': self.client_address[0], 'url': self.path}, indent=2)
            kind = 'application/json'
        else:
            self.send_error(404)
            return
        data = body.encode()
        self.send_response(200)
        self.send_header('Content-Type', kind)
        self.send_header('Content-Length', str(len(data)))
        self.end_headers()
        self.wfile.write(data)

    def log_message(self, *args):
        pass


def main():
    port = int(sys.argv[1])
    folder = tempfile.mkdtemp()
    cert, key = os.path.join(folder, 'cert.pem'), os.path.join(folder, 'key.pem')
    subprocess.run(['openssl', 'req', '-x509', '-newkey', 'rsa:2048', '-nodes', '-days', '1',
                    '-subj', '/CN=localhost', '-keyout', key, '-out', cert],
                   check=True, capture_output=True)
    server = ThreadingHTTPServer(('127.0.0.1', port), Handler)
    server.daemon_threads = True
    server.login = sys.argv[2] if len(sys.argv) > 2 else None
    server.tls = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    server.tls.load_cert_chain(cert, key)
    print('listening on 127.0.0.1:%d' % port, flush=True)
    server.serve_forever()


if __name__ == '__main__':
    main()
