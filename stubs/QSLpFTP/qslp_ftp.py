#!/usr/bin/python3
"""Stand-in for the QSLp upload server (FtpUrl "ftp://ftp.qslp.example" in Form1_Load), which
cannot be had here. It serves FTP on this machine with the user name and password that the
program names, and keeps the uploaded cards under <root>/QSLp/ (FtpDir "/QSLp/"). The FTP work
is handed on to pyftpdlib (Debian: python3-pyftpdlib).

Point the program's server name at this machine with a hosts entry, then start the server:

    echo "127.0.0.1 ftp.qslp.example" >> /etc/hosts
    /usr/bin/python3 stubs/QSLpFTP/qslp_ftp.py --root /tmp/qslp    # port 21 needs root
"""
import argparse
import os

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

# The login that Form1_Load sets (FtpUserName, FtpPassword).
USER = "<FTP_USER>"
PASSWORD = "<FTP_PASSWORD>"


def main():
    parser = argparse.ArgumentParser(description="QSLp upload server on this machine")
    parser.add_argument("--host", default="127.0.0.1")
    parser.add_argument("--port", type=int, default=21)
    parser.add_argument("--root", default=os.path.join(os.getcwd(), "qslp-ftp"))
    args = parser.parse_args()

    cards = os.path.join(args.root, "QSLp")
    os.makedirs(cards, exist_ok=True)
    authorizer = DummyAuthorizer()
    authorizer.add_user(USER, PASSWORD, args.root, perm="el")
    authorizer.override_perm(USER, cards, perm="elw")
    FTPHandler.authorizer = authorizer
    FTPServer((args.host, args.port), FTPHandler).serve_forever()


if __name__ == "__main__":
    main()
