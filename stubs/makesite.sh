#!/bin/sh
# Stands in for a site made by the shop software: a folder holding an empty
# ActinicCatalog.mdb (here a SQLite file from catalog.sql) and the site's entry in the
# (Mono) registry, where the app's ActinicRegistry looks for installed versions and sites:
#   HKCU\Software\Actinic\<version>          Version = enum number (Catalog9=3 .. 2014=7),
#                                             Name = <version> (Mono lower-cases key names)
#   HKCU\Software\Actinic\<version>\Sites\<siteName>   Path = <folder> (absolute), Name = <siteName>
# Usage: makesite.sh <folder> [siteName (default: folder's name)] [version (default 2014)]
# An ActinicCatalog.mdb already in <folder> is replaced by an empty one.
# Needs Debian packages sqlite3 and mono-devel (for the csharp tool).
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

# Written through Mono so that its registry files (~/.mono/registry) are in its own format,
# flushed at once (Mono may write them on a timer), then read back by a second process (the
# csharp tool exits 0 even on errors).
export SITE_VERSION=$version SITE_KEY="Software\\Actinic\\$version" SITE_NUMBER=$number SITE_NAME=$site SITE_PATH=$folder
csharp -e '
using (var k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(System.Environment.GetEnvironmentVariable("SITE_KEY"))) {
    k.SetValue("Version", System.Environment.GetEnvironmentVariable("SITE_NUMBER"));
    k.SetValue("Name", System.Environment.GetEnvironmentVariable("SITE_VERSION"));
    using (var s = k.CreateSubKey(@"Sites\" + System.Environment.GetEnvironmentVariable("SITE_NAME")))
    {
        s.SetValue("Path", System.Environment.GetEnvironmentVariable("SITE_PATH"));
        s.SetValue("Name", System.Environment.GetEnvironmentVariable("SITE_NAME"));
        s.Flush();
    }
    k.Flush();
}'
back=$(csharp -e '
using (var k = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(System.Environment.GetEnvironmentVariable("SITE_KEY")))
using (var s = k.OpenSubKey(@"Sites\" + System.Environment.GetEnvironmentVariable("SITE_NAME")))
    System.Console.Write(k.GetValue("Version") + " " + s.GetValue("Path"));')
[ "$back" = "$number $folder" ] || { echo "registry check failed: $back" >&2; exit 1; }
echo "site $site ($version) at $folder"
