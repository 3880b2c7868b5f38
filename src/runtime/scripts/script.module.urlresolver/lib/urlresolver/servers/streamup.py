# -*- coding: utf-8 -*-
import re
import urllib2


def get_video_url(page_url):
    data = urllib2.urlopen(page_url).read()
    return [['mp4', re.search('file:"(.+?)"', data).group(1)]]
