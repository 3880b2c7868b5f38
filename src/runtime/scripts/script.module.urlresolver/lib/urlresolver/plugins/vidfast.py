import re
from urlresolver.resolver import UrlResolver


class VidFastResolver(UrlResolver):
    name = 'vidfast'
    domains = ['vidfast.example']
    pattern = r'(?://|\.)(vidfast\.example)/(?:embed-)?([0-9a-zA-Z]+)'

    def get_media_url(self, host, media_id):
        html = self.net.http_GET(self.get_url(host, media_id)).content
        return re.search('file:"(.+?)"', html).group(1)

    def get_url(self, host, media_id):
        return 'https://%s/embed-%s.html' % (host, media_id)
