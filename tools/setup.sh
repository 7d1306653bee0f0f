#!/bin/bash
# Debian から mono（Windows Forms・Data・XML・CJK 文字コード）、Xvfb、日本語フォントを入れる
set -e
PKGS="mono-devel libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil libmono-system-xml-linq4.0-cil
 libmono-i18n-cjk4.0-cil libmono-i18n-west4.0-cil libgdiplus xvfb xauth fonts-ipafont-gothic"
if ! dpkg -s $PKGS >/dev/null 2>&1; then
  export DEBIAN_FRONTEND=noninteractive
  apt-get update -q
  apt-get install -y -q --no-install-recommends $PKGS >/dev/null
fi
