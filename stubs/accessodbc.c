/* Stands in for the "Microsoft Access Driver (*.mdb)" ODBC driver on Linux.
 *
 * unixODBC loads this library as the driver. It is linked against the SQLite ODBC
 * driver (Debian libsqliteodbc), so every ODBC function not defined here is the
 * SQLite driver's own. Only three are overridden:
 *   SQLDriverConnect      DBQ=<path>  ->  NoCreat=1;Database=<path>, backslashes -> slashes
 *   SQLPrepare/ExecDirect DELETE * FROM  ->  DELETE FROM
 *                         SELECT TOP n ... ->  SELECT ... LIMIT n
 * The SQLite driver has no W (Unicode) entry points, so unixODBC turns the
 * SQLDriverConnectW/SQLPrepareW/SQLExecDirectW calls of Mono's System.Data.Odbc
 * into these ANSI ones. REAL_DRIVER (the SQLite driver's path) comes from build.sh.
 */
#include <ctype.h>
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sql.h>
#include <sqlext.h>

typedef SQLRETURN (*connect_fn)(SQLHDBC, SQLHWND, SQLCHAR *, SQLSMALLINT, SQLCHAR *,
                                SQLSMALLINT, SQLSMALLINT *, SQLUSMALLINT);
typedef SQLRETURN (*sql_fn)(SQLHSTMT, SQLCHAR *, SQLINTEGER);

/* The SQLite driver's own function of that name (already loaded as our dependency). */
static void *real(const char *name)
{
    static void *lib;
    if (!lib)
        lib = dlopen(REAL_DRIVER, RTLD_LAZY);
    return lib ? dlsym(lib, name) : NULL;
}

/* A NUL-terminated copy of an ODBC string argument (len may be SQL_NTS). */
static char *copy(const SQLCHAR *s, long len)
{
    if (len == SQL_NTS || len < 0)
        len = (long)strlen((const char *)s);
    char *c = malloc(len + 1);
    memcpy(c, s, len);
    c[len] = 0;
    return c;
}

/* Case-insensitive: does p start with word w followed by a non-identifier char? */
static int word(const char *p, const char *w)
{
    size_t n = strlen(w);
    return strncasecmp(p, w, n) == 0 && !isalnum((unsigned char)p[n]) && p[n] != '_';
}

static const char *skipws(const char *p)
{
    while (isspace((unsigned char)*p))
        p++;
    return p;
}

/* Key=value pairs split on ';' (outside {braces}); DBQ becomes Database. */
static char *rewrite_conn(const char *in)
{
    char *out = malloc(strlen(in) + 32);
    char *o = out;
    const char *p = in;
    while (*p) {
        const char *k = skipws(p);
        int dbq = strncasecmp(k, "DBQ", 3) == 0 && *skipws(k + 3) == '=';
        if (dbq) {
            o += sprintf(o, "NoCreat=1;Database="); /* Access opens no missing file */
            p = skipws(k + 3) + 1;
        }
        int brace = 0;
        for (; *p && (brace || *p != ';'); p++) {
            if (*p == '{') brace = 1;
            if (*p == '}') brace = 0;
            *o++ = (dbq && *p == '\\') ? '/' : *p;
        }
        if (*p == ';')
            *o++ = *p++;
    }
    *o = 0;
    return out;
}

/* Returns a rewritten copy, or NULL when the statement needs no change. */
static char *rewrite_sql(const char *in)
{
    const char *p = skipws(in);
    if (word(p, "DELETE")) {
        const char *q = skipws(p + 6);
        if (*q == '*' && word(skipws(q + 1), "FROM")) {
            char *out = malloc(strlen(in) + 8);
            sprintf(out, "DELETE %s", skipws(q + 1));
            return out;
        }
    }
    if (word(p, "SELECT")) {
        const char *q = skipws(p + 6);
        if (word(q, "TOP")) {
            const char *n = skipws(q + 3), *e = n;
            while (isdigit((unsigned char)*e))
                e++;
            if (e > n && (isspace((unsigned char)*e) || *e == '[')) {
                const char *rest = skipws(e);
                size_t len = strlen(rest);
                while (len && (isspace((unsigned char)rest[len - 1]) || rest[len - 1] == ';'))
                    len--;
                char *out = malloc(len + (e - n) + 32);
                sprintf(out, "SELECT %.*s LIMIT %.*s", (int)len, rest, (int)(e - n), n);
                return out;
            }
        }
    }
    return NULL;
}

SQLRETURN SQL_API SQLDriverConnect(SQLHDBC hdbc, SQLHWND hwnd, SQLCHAR *in, SQLSMALLINT inlen,
                                   SQLCHAR *out, SQLSMALLINT outmax, SQLSMALLINT *outlen,
                                   SQLUSMALLINT completion)
{
    connect_fn f = (connect_fn)real("SQLDriverConnect");
    if (!f)
        return SQL_ERROR;
    if (!in)
        return f(hdbc, hwnd, in, inlen, out, outmax, outlen, completion);
    char *c = copy(in, inlen);
    char *r = rewrite_conn(c);
    SQLRETURN ret = f(hdbc, hwnd, (SQLCHAR *)r, SQL_NTS, out, outmax, outlen, completion);
    free(r);
    free(c);
    return ret;
}

static SQLRETURN call_sql(const char *name, SQLHSTMT stmt, SQLCHAR *sql, SQLINTEGER len)
{
    sql_fn f = (sql_fn)real(name);
    if (!f)
        return SQL_ERROR;
    if (!sql)
        return f(stmt, sql, len);
    char *c = copy(sql, len);
    char *r = rewrite_sql(c);
    SQLRETURN ret = r ? f(stmt, (SQLCHAR *)r, SQL_NTS) : f(stmt, sql, len);
    free(r);
    free(c);
    return ret;
}

SQLRETURN SQL_API SQLPrepare(SQLHSTMT stmt, SQLCHAR *sql, SQLINTEGER len)
{
    return call_sql("SQLPrepare", stmt, sql, len);
}

SQLRETURN SQL_API SQLExecDirect(SQLHSTMT stmt, SQLCHAR *sql, SQLINTEGER len)
{
    return call_sql("SQLExecDirect", stmt, sql, len);
}
