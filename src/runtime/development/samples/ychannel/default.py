# -*- coding: utf-8 -*-
import os
from addonbase import CBaseAddonClass, start


class host(CBaseAddonClass):
    def __init__(self):
        CBaseAddonClass.__init__(self)
        self.COOKIE_FILE = 'host.cookie'
        self.MAIN_URL = baseurl

    def showmenu(self):
        # channels: one "title;channel id" line each
        channels = os.path.join(os.path.dirname(os.path.abspath(__file__)), 'channels')
        for line in open(channels).read().splitlines():
            if ';' in line:
                title, channel = line.split(';', 1)
                self.addDir(title, self.MAIN_URL + '/channel/' + channel.strip(), 'getitems')


addon=host()
start(addon)
