#!/bin/sh
# Stands in for a site made by the shop software: a folder holding an empty
# ActinicCatalog.mdb (here a SQLite file from catalog.sql) and the site's entry in the
# (Mono) registry, where the app's ActinicRegistry looks for installed versions and sites:
#   HKCU\Software\Actinic\<version>          Version = enum number (Catalog9=3 .. 2014=7),
#                                             Name = <version> (Mono lower-cases key names)
#   HKCU\Software\Actinic\<version>\Sites\<siteName>   Path = <folder> (absolute), Name = <siteName>
# Usage: makesite.sh <folder> [siteName (default: folder's name)] [version (default 2014)]
# An ActinicCatalog.mdb already in <folder> is replaced by an empty one.
# Needs Debian package sqlite3.
set -e
[ -n "$1" ] || { echo "usage: $0 <folder> [siteName] [Catalog9|Catalog10|Catalog11|2013|2014]" >&2; exit 2; }
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$1"
folder=$(cd "$1" && pwd)
site=${2:-$(basename "$folder")}
version=${3:-2014}
case "$version" in
    Catalog9) number=3 ;; Catalog10) number=4 ;; Catalog11) number=5 ;;
    2013) number=6 ;; 2014) number=7 ;;
    *) echo "unknown version $version" >&2; exit 2 ;;
esac

rm -f "$folder/ActinicCatalog.mdb"
sqlite3 "$folder/ActinicCatalog.mdb" < "$here/catalog.sql"

# Mono keeps each registry key as a folder under ~/.mono/registry/CurrentUser, its path in
# lower case, holding the key's values in values.xml.
xml() { printf '%s' "$1" | sed -e 's/&/\&amp;/g' -e 's/</\&lt;/g' -e 's/>/\&gt;/g'; }
key=$HOME/.mono/registry/CurrentUser/software/actinic/$(printf '%s' "$version" | tr '[:upper:]' '[:lower:]')
siteKey=$key/sites/$(printf '%s' "$site" | tr '[:upper:]' '[:lower:]')
mkdir -p "$siteKey"
cat > "$key/values.xml" <<XML
<values>
<value name="Version" type="string">$number</value>
<value name="Name" type="string">$(xml "$version")</value>
</values>
XML
cat > "$siteKey/values.xml" <<XML
<values>
<value name="Path" type="string">$(xml "$folder")</value>
<value name="Name" type="string">$(xml "$site")</value>
</values>
XML
echo "site $site ($version) at $folder"
