#!/usr/bin/env bash
# Starts the program (001_zenmetor) under mono in Xvfb, as the ERP starts it: with the company's connection string
# (the SQL Server stand-in's, from scripts/services.sh) and the default command on its command line. Extra arguments
# replace those two (for example "1" chooses the first connection of syndeseis.xml in the program's folder).
set -u
cd "$(dirname "$0")/.."
exe=001_zenmetor/src/bin/Debug/net48/zenmetor.exe
[ -f "$exe" ] || dotnet build 001_zenmetor/src/zenmetor.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
. scripts/services.sh
export MONO_IOMAP=all
# The program's myDATA addresses (its configuration's settings myDATAUrl, myDATAUrlTest) are the stand-in's.
sed -i -e "s#<value>https://mydatapi.aade.gr/myDATA/</value>#<value>$MYDATA_URL</value>#" \
  -e "s#<value>https://mydataapidev.aade.gr/</value>#<value>$MYDATA_TEST_URL</value>#" "$exe.config"
if [ $# -eq 0 ]; then set -- "$EVTENO2_CONNECTION_STRING" POST; fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe" "$@"
