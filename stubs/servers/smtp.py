"""Stand-in for the SMTP servers CYVELIA sends mail through (smtp.gmail.com and
smtp.comercial.example, port 587): aiosmtpd with STARTTLS under the given certificate,
any login accepted, each message kept as a raw .eml file in the given folder.
Usage: smtp.py CERT KEY MAIL_FOLDER [PORT]"""
import os
import ssl
import sys
import threading
import time

from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

cert, key, folder = sys.argv[1:4]
port = int(sys.argv[4]) if len(sys.argv) > 4 else 587


class KeepAsFile:
    async def handle_DATA(self, server, session, envelope):
        path = os.path.join(folder, "%d.eml" % time.time_ns())
        with open(path, "wb") as f:
            f.write(envelope.original_content)
        return "250 OK"


tls = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
tls.load_cert_chain(cert, key)
# Mono's SmtpClient only speaks TLS 1.0, which OpenSSL 3 refuses at its default security level.
tls.minimum_version = ssl.TLSVersion.MINIMUM_SUPPORTED
tls.set_ciphers("DEFAULT:@SECLEVEL=0")
os.makedirs(folder, exist_ok=True)
# As the real servers do, no mail is taken before STARTTLS.
Controller(KeepAsFile(), hostname="127.0.0.1", port=port, tls_context=tls, require_starttls=True,
           authenticator=lambda *args: AuthResult(success=True)).start()
threading.Event().wait()
