#!/usr/bin/env python3
"""Writes the .resx files that designer files read through ComponentResourceManager, with only the
entries they read: images and icons as blank placeholders, texts and other values in their plainest
form. Usage: make_resx.py FOLDER...  (an existing .resx is left as it is)."""
import base64, collections, os, re, struct, sys, zlib

def png():
    raw = b"\0\0\0\0\0"
    def chunk(t, d):
        return struct.pack(">I", len(d)) + t + d + struct.pack(">I", zlib.crc32(t + d) & 0xffffffff)
    return (b"\x89PNG\r\n\x1a\n" + chunk(b"IHDR", struct.pack(">IIBBBBB", 1, 1, 8, 6, 0, 0, 0))
            + chunk(b"IDAT", zlib.compress(raw)) + chunk(b"IEND", b""))

def ico():
    bmp = struct.pack("<IiiHHIIiiII", 40, 16, 32, 1, 32, 0, 16 * 16 * 4 + 64, 0, 0, 0, 0)
    bmp += b"\0" * (16 * 16 * 4) + b"\0" * 64
    return struct.pack("<HHH", 0, 1, 1) + struct.pack("<BBBBHHII", 16, 16, 0, 0, 1, 32, len(bmp), 22) + bmp

KINDS = {
    "image": ('type="System.Drawing.Bitmap, System.Drawing" mimetype="application/x-microsoft.net.object.bytearray.base64"', base64.b64encode(png()).decode()),
    "icon": ('type="System.Drawing.Icon, System.Drawing" mimetype="application/x-microsoft.net.object.bytearray.base64"', base64.b64encode(ico()).decode()),
    "text": ('xml:space="preserve"', ""),
    "date": ('type="System.DateTime, mscorlib"', "2000-01-01"),
}

HEAD = """<?xml version="1.0" encoding="utf-8"?>
<root>
  <resheader name="resmimetype"><value>text/microsoft-resx</value></resheader>
  <resheader name="version"><value>2.0</value></resheader>
  <resheader name="reader"><value>System.Resources.ResXResourceReader, System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089</value></resheader>
  <resheader name="writer"><value>System.Resources.ResXResourceWriter, System.Windows.Forms, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089</value></resheader>
"""

def kind(key, line):
    if "GetString(" in line or key.endswith(".Text"):
        return "text"
    if key.endswith(".Value"):
        return "date"
    if key.endswith("Icon") or "System.Drawing.Icon" in line:
        return "icon"
    return "image"

def main(folders):
    keys = collections.defaultdict(dict)   # class -> key -> kind
    where = {}
    for folder in folders:
        for dirpath, _, files in os.walk(folder):
            if "/bin" in dirpath or "/obj" in dirpath:
                continue
            for f in files:
                if not f.lower().endswith(".vb"):
                    continue
                path = os.path.join(dirpath, f)
                text = open(path, encoding="utf-8-sig", errors="replace").read()
                m = re.search(r"ComponentResourceManager\(GetType\((\w+)\)\)", text)
                if not m:
                    continue
                cls = m.group(1)
                base = re.sub(r"(\.\d+)?(\.designer)?\.vb$", "", f, flags=re.I)
                where.setdefault(cls, (dirpath, base))
                for line in text.splitlines():
                    for k in re.findall(r"resources\.Get(?:Object|String)\(\"([^\"]+)\"", line):
                        keys[cls][k] = kind(k, line)
    for cls, entries in keys.items():
        dirpath, base = where[cls]
        out = os.path.join(dirpath, base + ".resx")
        if os.path.exists(out):
            continue
        with open(out, "w", encoding="utf-8") as w:
            w.write(HEAD)
            for k in sorted(entries):
                attrs, value = KINDS[entries[k]]
                w.write(f'  <data name="{k}" {attrs}><value>{value}</value></data>\n')
            w.write("</root>\n")
        print(out)

if __name__ == "__main__":
    main(sys.argv[1:])
