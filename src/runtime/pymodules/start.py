

# started as an add-on only, not when the player imports this host
if __name__ == '__main__':
    from addonbase import start
    addon=IPTVHost()
    start(addon)
