#!/bin/bash
# Installs what easystock2022 needs on Debian: Mono to run it, unixODBC with SQLite's ODBC driver
# and the Access driver stand-in (stubs/accessodbc), sqlite3 to make the database, Xvfb for a
# machine with no screen, and a Thai font for the screens' Windows fonts.
set -e
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive
apt-get update -qq
apt-get install -y -qq --no-install-recommends mono-complete unixodbc unixodbc-dev libsqliteodbc \
    sqlite3 gcc libc6-dev xvfb xauth fonts-thai-tlwg > /dev/null
sh stubs/accessodbc/install.sh
# The screens use Leelawadee and Leelawadee UI, which Debian lacks. Mono's grids draw a cell's text
# only where its line fits the row, and of Debian's Thai fonts Tlwg Typo does.
cat > /etc/fonts/conf.d/30-easystock2022-leelawadee.conf <<'EOF'
<?xml version="1.0"?>
<!DOCTYPE fontconfig SYSTEM "fonts.dtd">
<fontconfig>
  <match target="pattern">
    <test name="family"><string>Leelawadee</string></test>
    <edit name="family" mode="assign" binding="strong"><string>Tlwg Typo</string></edit>
  </match>
  <match target="pattern">
    <test name="family"><string>Leelawadee UI</string></test>
    <edit name="family" mode="assign" binding="strong"><string>Tlwg Typo</string></edit>
  </match>
</fontconfig>
EOF
