#!/usr/bin/python3
"""Stand-in for the business's outgoing mail server: a small SMTP server on 127.0.0.1 that hands
on to Debian's aiosmtpd. It offers STARTTLS with a certificate for localhost made at its
start (added to Mono's trust store, so the program's SmtpClient trusts it), accepts AUTH
only for the user and password given to it, and stores every accepted message in a maildir.

    /usr/bin/python3 stubs/smtp_server.py PORT USER PASSWORD MAILDIR
"""
import mailbox
import os
import ssl
import shutil
import signal
import subprocess
import sys
import tempfile
import time

from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult, LoginPassword

port, user, password, maildir = int(sys.argv[1]), sys.argv[2], sys.argv[3], sys.argv[4]

certdir = tempfile.mkdtemp()
cert, key = os.path.join(certdir, "cert.pem"), os.path.join(certdir, "key.pem")
subprocess.run(["openssl", "req", "-x509", "-newkey", "rsa:2048", "-nodes", "-days", "2",
                "-subj", "/CN=localhost", "-addext", "subjectAltName=DNS:localhost",
                "-keyout", key, "-out", cert], check=True, capture_output=True)
# Added to Mono's trust store beside what it holds (cert-sync would drop every other
# certificate), under its subject hash with a suffix of its own, as Mono's TLS looks it up.
trust = "/usr/share/.mono/new-certs/Trust"
subject = subprocess.run(["openssl", "x509", "-hash", "-noout", "-in", cert],
                         check=True, capture_output=True, text=True).stdout.strip()
os.makedirs(trust, exist_ok=True)
suffix = 0
while os.path.exists(os.path.join(trust, "%s.%d" % (subject, suffix))):
    suffix += 1
trusted = os.path.join(trust, "%s.%d" % (subject, suffix))
shutil.copy(cert, trusted)

context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
# Mono's TLS offers only older signature algorithms.
context.set_ciphers("DEFAULT:@SECLEVEL=0")
context.load_cert_chain(cert, key)


def authenticate(server, session, envelope, mechanism, auth_data):
    ok = isinstance(auth_data, LoginPassword) and \
        auth_data.login.decode() == user and auth_data.password.decode() == password
    return AuthResult(success=ok, handled=False)


class Store:
    def __init__(self):
        self.box = mailbox.Maildir(maildir, create=True)

    async def handle_DATA(self, server, session, envelope):
        message = mailbox.MaildirMessage(envelope.original_content)
        message["X-Envelope-From"] = envelope.mail_from
        message["X-Envelope-To"] = ", ".join(envelope.rcpt_tos)
        self.box.add(message)
        return "250 Message accepted"


controller = Controller(Store(), hostname="127.0.0.1", port=port, tls_context=context,
                        require_starttls=True, authenticator=authenticate, auth_required=True)
controller.start()
signal.signal(signal.SIGTERM, lambda signum, frame: sys.exit(0))
print("listening", flush=True)
try:
    while True:
        time.sleep(3600)
finally:
    os.remove(trusted)
    controller.stop()
