#!/bin/sh
# Stand-in for Active Directory (start script): runs Debian's slapd on 127.0.0.1 with its own
# cn=config and data folders (default build/directory), loads garvilix-ad.ldif and seed.ldif
# afresh, and prints the LDAP URL. Config ActiveDirectoryDomainController=127.0.0.1 points the
# AD lookups at it. Stop with stop.sh. Needs: apt-get install -y slapd ldap-utils
set -e
HERE=$(cd "$(dirname "$0")" && pwd)
DIR=${GARVILIX_DIRECTORY_DIR:-$HERE/../../build/directory}
PORT=${GARVILIX_DIRECTORY_PORT:-389}
URL=ldap://127.0.0.1:$PORT
if [ -f "$DIR/slapd.pid" ] && kill -0 "$(cat "$DIR/slapd.pid")" 2>/dev/null; then
  echo "$URL"; exit 0
fi
rm -rf "$DIR"; mkdir -p "$DIR/slapd.d" "$DIR/data"; DIR=$(cd "$DIR" && pwd)
cat > "$DIR/config.ldif" <<CONFIG
dn: cn=config
objectClass: olcGlobal
cn: config
olcPidFile: $DIR/slapd.pid

dn: cn=module{0},cn=config
objectClass: olcModuleList
cn: module{0}
olcModulePath: /usr/lib/ldap
olcModuleLoad: back_mdb

dn: cn=schema,cn=config
objectClass: olcSchemaConfig
cn: schema

include: file:///etc/ldap/schema/core.ldif
include: file:///etc/ldap/schema/cosine.ldif
include: file:///etc/ldap/schema/inetorgperson.ldif
include: file://$HERE/garvilix-ad.ldif

dn: olcDatabase={-1}frontend,cn=config
objectClass: olcDatabaseConfig
objectClass: olcFrontendConfig
olcDatabase: {-1}frontend
olcDefaultSearchBase: dc=garvilix,dc=test

dn: olcDatabase={0}config,cn=config
objectClass: olcDatabaseConfig
olcDatabase: {0}config
olcAccess: {0}to * by * none

dn: olcDatabase={1}mdb,cn=config
objectClass: olcDatabaseConfig
objectClass: olcMdbConfig
olcDatabase: {1}mdb
olcSuffix: dc=garvilix,dc=test
olcDbDirectory: $DIR/data
olcDbIndex: objectClass,sAMAccountName,userPrincipalName,proxyAddresses,legacyExchangeDN,mail eq
olcAccess: {0}to attrs=userPassword by anonymous auth by * none
olcAccess: {1}to * by * read
CONFIG
slapadd -q -n 0 -F "$DIR/slapd.d" -l "$DIR/config.ldif"
slapadd -q -n 1 -F "$DIR/slapd.d" -l "$HERE/seed.ldif"
slapd -F "$DIR/slapd.d" -h "$URL/"
for i in 1 2 3 4 5 6 7 8 9 10; do
  ldapsearch -x -H "$URL" -s base -b "" >/dev/null 2>&1 && { echo "$URL"; exit 0; }
  sleep 0.5
done
echo "slapd did not answer on $URL" >&2; exit 1
