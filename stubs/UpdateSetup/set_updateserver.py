#!/usr/bin/env python3
"""Helper for runs against an update server (python3 -m http.server on 127.0.0.1): writes SydeDor's
setting updateserver into a program's .exe.config (FenmeDor.exe.config, NormeTro.exe.config).

    python3 set_updateserver.py <program>.exe.config http://127.0.0.1:8765

The value goes into an applicationSettings section for SydeDor.My.MySettings. Sections the file
already has (the build's binding redirect, NormeTro's own settings) are kept.
"""
import sys

path, url = sys.argv[1:3]
s = open(path, encoding="utf-8").read()
grp = '<sectionGroup name="applicationSettings" type="System.Configuration.ApplicationSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089">'
sec = '<section name="SydeDor.My.MySettings" type="System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089" requirePermission="false" />'
val = '<SydeDor.My.MySettings><setting name="updateserver" serializeAs="String"><value>' + url + '</value></setting></SydeDor.My.MySettings>'
if sec in s:
    sys.exit("SydeDor.My.MySettings is already in " + path)
if grp in s:
    s = s.replace(grp, grp + sec, 1)
elif '<configSections>' in s:
    s = s.replace('<configSections>', '<configSections>' + grp + sec + '</sectionGroup>', 1)
else:
    s = s.replace('<configuration>', '<configuration><configSections>' + grp + sec + '</sectionGroup></configSections>', 1)
if '<applicationSettings>' in s:
    s = s.replace('<applicationSettings>', '<applicationSettings>' + val, 1)
else:
    s = s.replace('</configuration>', '<applicationSettings>' + val + '</applicationSettings></configuration>', 1)
open(path, "w", encoding="utf-8").write(s)
