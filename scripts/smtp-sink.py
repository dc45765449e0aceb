#!/usr/bin/env python3
"""A tiny SMTP server for the tests: on 127.0.0.1 at PORT it takes every message and writes each one,
as the client sent it, to FOLDER as <n>.eml. Usage: smtp-sink.py PORT FOLDER"""
import asyncio
import itertools
import os
import sys

port, folder = int(sys.argv[1]), sys.argv[2]
os.makedirs(folder, exist_ok=True)
numbers = itertools.count(len(os.listdir(folder)) + 1)


async def session(reader, writer):
    def say(line):
        writer.write((line + "\r\n").encode())

    say("220 localhost test mail sink")
    await writer.drain()
    while line := await reader.readline():
        verb = line[:4].decode("ascii", "replace").upper()
        if verb == "DATA":
            say("354 end with <CRLF>.<CRLF>")
            await writer.drain()
            lines = []
            while (part := await reader.readline()) not in (b".\r\n", b".\n", b""):
                lines.append(part[1:] if part.startswith(b"..") else part)
            with open(os.path.join(folder, f"{next(numbers)}.eml"), "wb") as f:
                f.write(b"".join(lines))
            say("250 OK")
        elif verb == "QUIT":
            say("221 bye")
            await writer.drain()
            break
        else:  # HELO/EHLO, MAIL, RCPT, RSET, NOOP
            say("250 OK")
        await writer.drain()
    writer.close()


async def main():
    server = await asyncio.start_server(session, "127.0.0.1", port)
    async with server:
        await server.serve_forever()

asyncio.run(main())
