# Sourced by scripts/test.sh and scripts/start.sh: starts, on 127.0.0.1, the servers the programs and
# tests need, each once. Every block below belongs to one stand-in (README, "Stand-ins").
export MONO_IOMAP=all
# Mono compiles an XmlSerializer in the background once a type has been used often; that build can stall a thread
# that deserializes meanwhile (001's received-documents fetch hung so): the serializers stay the interpreted ones.
export MONO_XMLSERIALIZER_THS=no

# --- SQL Server stand-in (stubs/SqlServer): TDS on 127.0.0.1:1433 over the local PostgreSQL; database evteno2
# with the schema 001_zenmetor/src/evteno2.sql, loaded through the stand-in when the database is empty.
sqlserver_port=${SQLSERVER_PORT:-1433}
export SQLSERVER_PG="Host=127.0.0.1;Port=5432;Username=sqlserver;Password=sqlserver"
export EVTENO2_CONNECTION_STRING="Data Source=127.0.0.1,$sqlserver_port;Initial Catalog=evteno2;User ID=sa;Password=evteno2"
if ! (exec 3<>"/dev/tcp/127.0.0.1/$sqlserver_port") 2>/dev/null; then
  pg_isready -q -h 127.0.0.1 -p 5432 || pg_ctlcluster 15 main start
  for _ in 1 2 3 4 5 6 7 8 9 10; do pg_isready -q -h 127.0.0.1 -p 5432 && break; sleep 1; done
  runuser -u postgres -- psql -qAtc "DO \$\$BEGIN IF NOT EXISTS (SELECT 1 FROM pg_roles WHERE rolname = 'sqlserver')
    THEN CREATE ROLE sqlserver LOGIN SUPERUSER PASSWORD 'sqlserver'; END IF; END\$\$;" >/dev/null
  sqlserver_dll=stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll
  [ -f "$sqlserver_dll" ] || dotnet build stubs/SqlServer/SqlServer.csproj -nologo -v q -clp:ErrorsOnly
  tables=$(PGPASSWORD=sqlserver psql -h 127.0.0.1 -U sqlserver -d evteno2 -qAtc \
    "SELECT count(*) FROM pg_tables WHERE schemaname = 'dbo'" 2>/dev/null || echo 0)
  if [ "${tables:-0}" = 0 ] && [ -f 001_zenmetor/src/evteno2.sql ]; then
    dotnet "$sqlserver_dll" --load 001_zenmetor/src/evteno2.sql --database evteno2
  fi
  nohup dotnet "$sqlserver_dll" --port "$sqlserver_port" >/tmp/sqlserver-stand-in.log 2>&1 &
  for _ in $(seq 1 30); do (exec 3<>"/dev/tcp/127.0.0.1/$sqlserver_port") 2>/dev/null && break; sleep 0.5; done
fi

# --- NWind (036, through the SQL Server stand-in above): the Northwind database of
# 036_DevExpressXpfDemoBaseWeb/src/App_Data/NWind.sql, loaded when the database has no tables yet.
nwind_tables=$(PGPASSWORD=sqlserver psql -h 127.0.0.1 -U sqlserver -d nwind -qAtc \
  "SELECT count(*) FROM pg_tables WHERE schemaname = 'dbo'" 2>/dev/null || echo 0)
if [ "${nwind_tables:-0}" = 0 ]; then
  dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll --load 036_DevExpressXpfDemoBaseWeb/src/App_Data/NWind.sql --database NWind
fi

# --- GSIS stand-in (stubs/Gsis): the tax registry's RgWsPublic SOAP service (lookup by VAT number) on 127.0.0.1,
# answering from stubs/Gsis/Records.xml; 005's setting RgWsPublicUrl is pointed at GSIS_RGWSPUBLIC_URL.
gsis_port=${GSIS_PORT:-8096}
export GSIS_RGWSPUBLIC_URL="http://127.0.0.1:$gsis_port/webtax2/wsgsis/RgWsPublic/RgWsPublicPort"
if ! (exec 3<>"/dev/tcp/127.0.0.1/$gsis_port") 2>/dev/null; then
  gsis_dll=stubs/Gsis/bin/Debug/net10.0/Gsis.dll
  [ -f "$gsis_dll" ] || dotnet build stubs/Gsis/Gsis.csproj -nologo -nr:false -v q -clp:ErrorsOnly
  nohup dotnet "$gsis_dll" --port "$gsis_port" >/tmp/gsis-stand-in.log 2>&1 &
  for _ in $(seq 1 30); do (exec 3<>"/dev/tcp/127.0.0.1/$gsis_port") 2>/dev/null && break; sleep 0.5; done
fi

# --- myDATA stand-in (stubs/MyData): AADE's myDATA REST service on 127.0.0.1 (users in stubs/MyData/Users.xml, what it
# is sent kept in /tmp/mydata-stand-in); 001's settings myDATAUrl and myDATAUrlTest are pointed at MYDATA_URL and MYDATA_TEST_URL.
mydata_port=${MYDATA_PORT:-8097}
export MYDATA_URL="http://127.0.0.1:$mydata_port/myDATA/" MYDATA_TEST_URL="http://127.0.0.1:$mydata_port/"
if ! (exec 3<>"/dev/tcp/127.0.0.1/$mydata_port") 2>/dev/null; then
  mydata_dll=stubs/MyData/bin/Debug/net10.0/MyData.dll
  [ -f "$mydata_dll" ] || dotnet build stubs/MyData/MyData.csproj -nologo -nr:false -v q -clp:ErrorsOnly
  nohup dotnet "$mydata_dll" --port "$mydata_port" >/tmp/mydata-stand-in.log 2>&1 &
  for _ in $(seq 1 30); do (exec 3<>"/dev/tcp/127.0.0.1/$mydata_port") 2>/dev/null && break; sleep 0.5; done
fi

# --- 006's mail, update and publishing hosts on 127.0.0.1, from Debian packages: an SMTP sink on port 587 (the port
# 006's e_mail sends to; python3-aiosmtpd) that keeps each message in a Maildir, and the update site: one folder
# served by python3's http.server (downloads) and by python3-pyftpdlib (publishing, with the user and password the
# code names).
export SMTP_SINK_MAILDIR=/tmp/fensaro-smtp-sink UPDATES_ROOT=/tmp/fensaro-updates
export UPDATES_HTTP_URL=http://127.0.0.1:8808/ UPDATES_FTP_URL=ftp://127.0.0.1:2121/
mkdir -p "$SMTP_SINK_MAILDIR"/tmp "$SMTP_SINK_MAILDIR"/new "$SMTP_SINK_MAILDIR"/cur "$UPDATES_ROOT"
if ! (exec 3<>/dev/tcp/127.0.0.1/587) 2>/dev/null; then
  nohup /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:587 -c aiosmtpd.handlers.Mailbox "$SMTP_SINK_MAILDIR" >/tmp/fensaro-smtp-sink.log 2>&1 &
fi
if ! (exec 3<>/dev/tcp/127.0.0.1/8808) 2>/dev/null; then
  nohup /usr/bin/python3 -m http.server 8808 --bind 127.0.0.1 --directory "$UPDATES_ROOT" >/tmp/fensaro-updates-http.log 2>&1 &
fi
if ! (exec 3<>/dev/tcp/127.0.0.1/2121) 2>/dev/null; then
  nohup /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 2121 -w -d "$UPDATES_ROOT" -u '<FTP_USER>' -P '<FTP_PASSWORD>' >/tmp/fensaro-updates-ftp.log 2>&1 &
fi
for port in 587 8808 2121; do
  for _ in $(seq 1 20); do (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.25; done
done

# --- 001's update site (zenmetor's publishing and update check, scripts/start.sh points its settings at it): its
# folder on 006's FTP host above.
mkdir -p "$UPDATES_ROOT/httpdocs/Vendor/Applic/prinonia_aade"
