# The sites the program reaches through its http_proxy: files of a folder, by the proxy-style
# path (http://host/x is the file http:/host/x). A CONNECT is answered over TLS with the given
# certificate, and its requests are served from the same files as over http.
import http.server, ssl, sys

port, folder, cert, key = sys.argv[1], sys.argv[2], sys.argv[3], sys.argv[4]

class Situs(http.server.SimpleHTTPRequestHandler):
    tuan = None

    def translate_path(self, path):
        return super().translate_path("http://" + self.tuan + path if self.tuan else path)

    def do_CONNECT(self):
        self.send_response(200)
        self.end_headers()
        konteks = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
        konteks.load_cert_chain(cert, key)
        self.connection = konteks.wrap_socket(self.connection, server_side=True)
        self.rfile = self.connection.makefile("rb")
        self.wfile = self.connection.makefile("wb")
        self.tuan = self.path.split(":")[0]
        self.close_connection = False
        while not self.close_connection:
            self.handle_one_request()

http.server.ThreadingHTTPServer(("127.0.0.1", int(port)), lambda *a: Situs(*a, directory=folder)).serve_forever()
