# Stands in for an SMTP mail server: accepts mail on 127.0.0.1 and stores each message as a .eml file.
# Usage: python3 smtp_sink.py PORT FOLDER [PID]  (with PID it ends when that process ends)
import os, socketserver, sys, threading, time

port, folder = int(sys.argv[1]), sys.argv[2]
os.makedirs(folder, exist_ok=True)


class Session(socketserver.StreamRequestHandler):
    def say(self, line):
        self.wfile.write((line + "\r\n").encode())

    def handle(self):
        self.say("220 127.0.0.1 SMTP stand-in")
        sender, rcpts = "", []
        for raw in self.rfile:
            cmd = raw.decode("utf-8", "replace").rstrip("\r\n")
            verb = cmd[:4].upper()
            if verb in ("EHLO", "HELO"):
                self.say("250 127.0.0.1")
            elif verb == "MAIL":
                sender, rcpts = cmd[10:].strip(), []
                self.say("250 OK")
            elif verb == "RCPT":
                rcpts.append(cmd[8:].strip())
                self.say("250 OK")
            elif verb == "DATA":
                self.say("354 End data with <CR><LF>.<CR><LF>")
                lines = []
                for data in self.rfile:
                    if data.rstrip(b"\r\n") == b".":
                        break
                    lines.append(data[1:] if data.startswith(b"..") else data)
                name = os.path.join(folder, "%d-%d.eml" % (time.time() * 1000, len(os.listdir(folder))))
                with open(name, "wb") as f:
                    f.write(("X-Envelope-From: %s\r\nX-Envelope-To: %s\r\n" % (sender, ", ".join(rcpts))).encode())
                    f.writelines(lines)
                self.say("250 OK stored")
            elif verb == "QUIT":
                self.say("221 Bye")
                return
            elif verb in ("RSET", "NOOP"):
                self.say("250 OK")
            else:
                self.say("502 Command not implemented")


def watch(pid):
    while True:
        time.sleep(1)
        try:
            os.kill(pid, 0)
        except OSError:
            os._exit(0)


if len(sys.argv) > 3:
    threading.Thread(target=watch, args=(int(sys.argv[3]),), daemon=True).start()
socketserver.ThreadingTCPServer.allow_reuse_address = True
socketserver.ThreadingTCPServer(("127.0.0.1", port), Session).serve_forever()
