#!/usr/bin/python3
"""The office's file server for tries and tests: an FTP server (Debian's python3-pyftpdlib) on 127.0.0.1.
Its port, folder and account come from the environment, so worktrees running side by side don't clash:
NORRENOR_FTP_PORT (default 2121), NORRENOR_FTP_ROOT (default .run/ftp beside scripts/),
NORRENOR_FTP_USER and NORRENOR_FTP_PASSWORD (default norrenor / norrenor).
The program reaches it through the licence features' FTP_Address, FTP_Port, FTP_UserName and FTP_Password."""
import os

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

root = os.environ.get("NORRENOR_FTP_ROOT") or os.path.join(os.path.dirname(os.path.abspath(__file__)), "..", ".run", "ftp")
os.makedirs(root, exist_ok=True)
authorizer = DummyAuthorizer()
authorizer.add_user(os.environ.get("NORRENOR_FTP_USER", "norrenor"), os.environ.get("NORRENOR_FTP_PASSWORD", "norrenor"),
                    root, perm="elradfmwMT")
FTPHandler.authorizer = authorizer
FTPHandler.banner = "NorreNor test file server"
server = FTPServer(("127.0.0.1", int(os.environ.get("NORRENOR_FTP_PORT", "2121"))), FTPHandler)
server.serve_forever()
