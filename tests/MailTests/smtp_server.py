# The mail tests' SMTP server: Debian's aiosmtpd on 127.0.0.1 with AUTH LOGIN for one account
# (mailer / secret). It refuses recipients at nobody@ and saves each message as N.json in OUTDIR.
# Usage: smtp_server.py PORT OUTDIR
import json, os, sys, threading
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


controller = Controller(Handler(), hostname="127.0.0.1", port=port,
                        authenticator=authenticate, auth_require_tls=False)
controller.start()
print("ready", flush=True)
threading.Event().wait()
