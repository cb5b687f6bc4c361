"""Drives Debian's aiosmtpd for the mail tests: a server on localhost:587 that upgrades to TLS by
STARTTLS with the certificate made for the run, takes AUTH LOGIN or PLAIN for the given user and
password only, refuses every recipient at refused.invalid, and writes each message it receives,
decoded, to a file in the given folder.

usage: smtp_server.py CERT KEY FOLDER USER PASSWORD
"""
import email, email.policy, os, ssl, sys, time
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

cert, key, folder, user, password = sys.argv[1:6]


class Handler:
    async def handle_RCPT(self, server, session, envelope, address, rcpt_options):
        if address.endswith("@refused.invalid"):
            return "550 5.1.1 Mailbox unavailable"
        envelope.rcpt_tos.append(address)
        return "250 OK"

    async def handle_DATA(self, server, session, envelope):
        message = email.message_from_bytes(envelope.content, policy=email.policy.default)
        text = "".join(f"{name}: {message[name]}\n" for name in ("From", "To", "Cc", "Subject"))
        text += "Recipients: " + ", ".join(envelope.rcpt_tos) + "\n\n" + message.get_content()
        path = os.path.join(folder, f"{time.time_ns()}.txt")
        with open(path + ".part", "w") as out:
            out.write(text)
        os.rename(path + ".part", path)
        return "250 Message accepted"


def authenticate(server, session, envelope, mechanism, auth_data):
    accepted = auth_data.login.decode() == user and auth_data.password.decode() == password
    return AuthResult(success=accepted, handled=False)


context = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
context.load_cert_chain(cert, key)
context.set_ciphers("DEFAULT:@SECLEVEL=0")
os.makedirs(folder, exist_ok=True)
controller = Controller(Handler(), hostname="localhost", port=587, tls_context=context,
                        require_starttls=True, authenticator=authenticate, auth_require_tls=True)
controller.start()
print("smtp server ready", flush=True)
try:
    while True:
        time.sleep(3600)
finally:
    controller.stop()
