# -*- coding: utf-8 -*-
from addonbase import CBaseAddonClass, start
from servermodule import get_video_url


class host(CBaseAddonClass):
    def __init__(self):
        CBaseAddonClass.__init__(self)
        self.COOKIE_FILE = 'host.cookie'
        self.MAIN_URL = baseurl

    def showmenu(self):
        self.addDir('Test servermodule', self.MAIN_URL, 'play')

    def play(self, url):
        self.addLink('play', get_video_url(url))


addon=host()
start(addon)
