#!/usr/bin/env bash
# Stand-in for the web browser, a host program that is not on this machine. The browser owns the
# key HKCU\Software\Microsoft\Internet Explorer\MenuExt, under which Runner registers its
# context-menu entry; this creates that key in Mono's registry so that Runner can open it.
mkdir -p "$HOME/.mono/registry/CurrentUser/software/microsoft/internet explorer/menuext"
