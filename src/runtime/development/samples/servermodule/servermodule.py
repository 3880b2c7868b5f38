# -*- coding: utf-8 -*-
# servermodule: gives the stream url of a page of the server
import re
from addonbase import CBaseAddonClass


class host(CBaseAddonClass):
    def __init__(self):
        CBaseAddonClass.__init__(self)
        self.COOKIE_FILE = 'host.cookie'
        self.MAIN_URL = baseurl

    def resolve(self, url):
        data = self.getPage(url)
        return re.search('file:"(.+?)"', data).group(1)


def get_video_url(url):
    addon=host()
    return addon.resolve(url)
