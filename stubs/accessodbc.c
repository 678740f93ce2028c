/* Stand-in for the Microsoft Access ODBC driver ("Microsoft Access Driver (*.mdb)"), which is not on Linux.
 * It is Debian's mdbtools driver (libmdbodbcW.so, linked in by stubs/install.sh) with one bug covered:
 * its SQLColAttributesW returns a text's length in characters, where ODBC wants bytes, so Mono's
 * OdbcDataReader cut every column name in half ("COD" for "CODSEC"). This defines only SQLColAttributesW:
 * it calls mdbtools' own and doubles such a length. Everything else comes from libmdbodbcW.so. */
#include <dlfcn.h>
#include <sql.h>
#include <sqlext.h>

typedef SQLRETURN (*colattributes_w)(SQLHSTMT, SQLUSMALLINT, SQLUSMALLINT, SQLPOINTER, SQLSMALLINT, SQLSMALLINT *, SQLLEN *);

SQLRETURN SQL_API SQLColAttributesW(SQLHSTMT hstmt, SQLUSMALLINT icol, SQLUSMALLINT fDescType, SQLPOINTER rgbDesc,
                                    SQLSMALLINT cbDescMax, SQLSMALLINT *pcbDesc, SQLLEN *pfDesc)
{
    static colattributes_w mdbtools;
    if (!mdbtools)
        mdbtools = (colattributes_w)dlsym(dlopen(MDBODBCW, RTLD_LAZY | RTLD_NOLOAD), "SQLColAttributesW");
    SQLRETURN ret = mdbtools(hstmt, icol, fDescType, rgbDesc, cbDescMax, pcbDesc, pfDesc);
    if (SQL_SUCCEEDED(ret) && rgbDesc && pcbDesc && *pcbDesc > 0) {
        SQLSMALLINT chars = 0;
        while (chars < cbDescMax / 2 && ((SQLWCHAR *)rgbDesc)[chars])
            chars++;
        if (chars == *pcbDesc)
            *pcbDesc *= 2;
    }
    return ret;
}
