# Archive server stand-in for "Aggiorna Archivio / Internet": serves the bundled archive, zipped, over HTTP on 127.0.0.1.
# Start: python3 stubs/archive-server.py [port]  (port 0 or none picks a free one); the first line printed is the address.
import http.server, io, os, sys, zipfile

archivio = os.path.join(os.path.dirname(os.path.abspath(__file__)), "..", "002_NumbersForLotto", "src", "Resources", "storico01-oggi.txt")
buffer = io.BytesIO()
with open(archivio, "rb") as f:
    testo = f.read()
# Ends with a line break, as the program's first start writes the archive, so a draw appended later starts a line of its own.
if not testo.endswith(b"\n"):
    testo += b"\r\n"
with zipfile.ZipFile(buffer, "w", zipfile.ZIP_DEFLATED) as z:
    z.writestr("storico01-oggi.txt", testo)
dati = buffer.getvalue()


class Risposta(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        if not self.path.endswith("/storico01-oggi.zip"):
            self.send_error(404)
            return
        self.send_response(200)
        self.send_header("Content-Type", "application/zip")
        self.send_header("Content-Length", str(len(dati)))
        self.end_headers()
        self.wfile.write(dati)


server = http.server.HTTPServer(("127.0.0.1", int(sys.argv[1]) if len(sys.argv) > 1 else 0), Risposta)
print("http://127.0.0.1:%d/storico01-oggi.zip" % server.server_port, flush=True)
server.serve_forever()
