#!/usr/bin/env bash
# Starts the program (001_zenmetor) under mono in Xvfb, as the ERP starts it: with the company's connection string
# (the SQL Server stand-in's, from scripts/services.sh) and the default command on its command line. Extra arguments
# replace those two (for example "1" chooses the first connection of syndeseis.xml in the program's folder).
set -u
cd "$(dirname "$0")/.."
exe=001_zenmetor/src/bin/Debug/net48/zenmetor.exe
[ -f "$exe" ] || dotnet build 001_zenmetor/src/zenmetor.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
. scripts/services.sh
# The program is Greek and runs in its users' culture (Debian locales-all has el_GR.UTF-8).
export MONO_IOMAP=all LC_ALL=el_GR.UTF-8
# The program's myDATA addresses (its configuration's settings myDATAUrl, myDATAUrlTest) are the stand-in's.
sed -i -e "s#<value>https://mydatapi.aade.gr/myDATA/</value>#<value>$MYDATA_URL</value>#" \
  -e "s#<value>https://mydataapidev.aade.gr/</value>#<value>$MYDATA_TEST_URL</value>#" "$exe.config"
# The other settings of the program and its parts point at this machine too: every part's connection string at the
# SQL Server stand-in, 001's update site (UpdatesFtpUrl, its user and password) and 006's (UpdatesHttpUrl,
# UpdatesFtpUrl) at 006's update hosts, 005's RgWsPublicUrl at the GSIS stand-in.
sed -i -e "s#connectionString=\"[^\"]*\"#connectionString=\"$EVTENO2_CONNECTION_STRING\"#" \
  -e "s#<value>ftp://vendor.example</value>#<value>${UPDATES_FTP_URL%/}</value>#" \
  -e "s#<value>&lt;FTP_USERNAME&gt;</value>#<value>\&lt;FTP_USER\&gt;</value>#" \
  -e "s#<value>http://www.updates.example/Applic/</value>#<value>$UPDATES_HTTP_URL</value>#" \
  -e "s#<value>ftp://www.updates.example/httpdocs/Files/Applic/</value>#<value>$UPDATES_FTP_URL</value>#" \
  -e "s#<value>https://www1.gsis.gr/webtax2/wsgsis/RgWsPublic/RgWsPublicPort</value>#<value>$GSIS_RGWSPUBLIC_URL</value>#" "$exe.config"
if [ $# -eq 0 ]; then set -- "$EVTENO2_CONNECTION_STRING" POST; fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe" "$@"
