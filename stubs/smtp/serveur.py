# Stand-in for the mail server FrmP sends its reports through (smtp.free.fr, port 25, STARTTLS
# and a login), which can't be reached here. Built on Debian's python3-aiosmtpd: it listens on
# 127.0.0.1:25 and writes each message it receives to a file of its own in the messages folder.
import ssl
import sys
import time
from pathlib import Path

from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

dossier = Path(sys.argv[1])
messages = dossier / "messages"
messages.mkdir(parents=True, exist_ok=True)


class Boite:
    async def handle_DATA(self, server, session, envelope):
        nom = messages / f"{time.time_ns()}.eml"
        nom.write_bytes(envelope.original_content or envelope.content)
        return "250 Message accepted"


def connexion(server, session, envelope, mechanism, auth_data):
    return AuthResult(success=bool(auth_data.login))


contexte = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
# Mono's TLS client fails the handshake at Debian's default security level.
contexte.set_ciphers("DEFAULT:@SECLEVEL=0")
contexte.load_cert_chain(dossier / "cert.pem", dossier / "key.pem")

serveur = Controller(Boite(), hostname="127.0.0.1", port=25, tls_context=contexte,
                     require_starttls=True, authenticator=connexion, auth_require_tls=True)
serveur.start()
print("smtp.free.fr (stand-in) on 127.0.0.1:25, messages in", messages, flush=True)
try:
    while True:
        time.sleep(3600)
finally:
    serveur.stop()
