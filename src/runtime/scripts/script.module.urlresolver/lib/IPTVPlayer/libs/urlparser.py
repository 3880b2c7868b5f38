# -*- coding: utf-8 -*-
import re
import urllib2


class urlparser:
    def getVideoLinkExt(self, url):
        data = urllib2.urlopen(url).read()
        return re.findall('file:"(.+?)"', data)
