# The mail tests' SMTP server: Debian's aiosmtpd on 127.0.0.1 with STARTTLS (a certificate for
# localhost made with openssl into OUTDIR/cert.pem) and AUTH LOGIN over it for one account
# (mailer / secret). It refuses recipients at nobody@ and saves each message as N.json in OUTDIR.
# Usage: smtp_server.py PORT OUTDIR [notls]
import json, os, ssl, subprocess, sys, threading
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult, LoginPassword

port, outdir = int(sys.argv[1]), sys.argv[2]


class Handler:
    async def handle_HELO(self, server, session, envelope, hostname):
        # Takes AUTH after HELO, as SmtpMail sends it.
        session.host_name = hostname
        session.extended_smtp = True
        return "250 " + server.hostname

    async def handle_RCPT(self, server, session, envelope, address, rcpt_options):
        if address.startswith("nobody@"):
            return "550 5.1.1 No such user"
        envelope.rcpt_tos.append(address)
        return "250 OK"

    async def handle_DATA(self, server, session, envelope):
        name = os.path.join(outdir, "%d.json" % len(os.listdir(outdir)))
        with open(name + ".tmp", "w") as f:
            json.dump({"from": envelope.mail_from, "to": envelope.rcpt_tos,
                       "data": envelope.content.decode("latin-1")}, f)
        os.rename(name + ".tmp", name)
        return "250 OK"


def authenticate(server, session, envelope, mechanism, data):
    ok = isinstance(data, LoginPassword) and data.login == b"mailer" and data.password == b"secret"
    return AuthResult(success=ok, handled=False)


tls = None
if sys.argv[3:] != ["notls"]:
    cert, key = os.path.join(outdir, "cert.pem"), os.path.join(outdir, "key.pem")
    subprocess.run(["openssl", "req", "-x509", "-newkey", "rsa:2048", "-nodes", "-days", "1", "-subj",
                    "/CN=localhost", "-keyout", key, "-out", cert], check=True, capture_output=True)
    with open(os.path.join(outdir, "hash"), "wb") as f:
        subprocess.run(["openssl", "x509", "-hash", "-noout", "-in", cert], check=True, stdout=f)
    tls = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
    tls.load_cert_chain(cert, key)
controller = Controller(Handler(), hostname="127.0.0.1", port=port,
                        authenticator=authenticate, tls_context=tls)
controller.start()
print("ready", flush=True)
threading.Event().wait()
