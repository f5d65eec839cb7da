#!/bin/sh
# Registers FreeTDS's ODBC driver with unixODBC under the five driver names OdbcDataStore.TryConnect builds, so the
# program's own connection string reaches the TDS stand-in (stubs/TdsServer). FreeTDS finds the stand-in through
# the environment: TDSHOST=127.0.0.1 TDSPORT=<port>. Needs unixodbc and tdsodbc; run as root (writes odbcinst.ini).
set -e
lib=$(dpkg -L tdsodbc | grep '/libtdsodbc\.so$' | head -n 1)
for type in AccountRight AccountEdge AccountEdgeNetwork AccountRightLive AccountRightPlusLive; do
  printf '[MYOB %s v14]\nDescription=FreeTDS (TDS stand-in)\nDriver=%s\n' "$type" "$lib" | odbcinst -i -d -r
done
