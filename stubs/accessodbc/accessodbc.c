/*
 * Stand-in for the Microsoft Access ODBC driver, "Microsoft Access Driver (*.mdb, *.accdb)".
 * It hands every call on to SQLite's ODBC driver (libsqlite3odbc), which it is linked with, and
 * changes only what differs:
 *   - SQLDriverConnect: the Dbq=<file> key becomes Database=<file>, with '\' read as '/'.
 *   - SQLPrepare, SQLExecDirect: Access date literals #M/D/YYYY[ H:M[:S]]# become
 *     'YYYY-MM-DD HH:MM:SS' text, which compares rightly with the dates SQLite stores.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sql.h>
#include <sqlext.h>

typedef SQLRETURN (*driver_connect_fn)(SQLHDBC, SQLHWND, SQLCHAR *, SQLSMALLINT, SQLCHAR *,
                                       SQLSMALLINT, SQLSMALLINT *, SQLUSMALLINT);
typedef SQLRETURN (*statement_fn)(SQLHSTMT, SQLCHAR *, SQLINTEGER);

static size_t text_length(const SQLCHAR *text, SQLINTEGER length)
{
    return length == SQL_NTS ? strlen((const char *)text) : (size_t)length;
}

SQLRETURN SQL_API SQLDriverConnect(SQLHDBC dbc, SQLHWND window, SQLCHAR *in, SQLSMALLINT in_length,
                                   SQLCHAR *out, SQLSMALLINT out_max, SQLSMALLINT *out_length,
                                   SQLUSMALLINT completion)
{
    driver_connect_fn next = (driver_connect_fn)dlsym(RTLD_NEXT, "SQLDriverConnect");
    size_t length = text_length(in, in_length);
    /* Each 4-character "Dbq=" grows to the 9 characters of "Database=". */
    char *text = malloc(length * 3 + 1);
    size_t i = 0, j = 0;
    int in_dbq = 0;

    while (i < length) {
        if ((i == 0 || in[i - 1] == ';') && strncasecmp((const char *)in + i, "Dbq=", 4) == 0) {
            memcpy(text + j, "Database=", 9);
            j += 9;
            i += 4;
            in_dbq = 1;
            continue;
        }
        if (in[i] == ';')
            in_dbq = 0;
        text[j++] = (in_dbq && in[i] == '\\') ? '/' : (char)in[i];
        i++;
    }
    text[j] = '\0';
    SQLRETURN result = next(dbc, window, (SQLCHAR *)text, SQL_NTS, out, out_max, out_length, completion);
    free(text);
    return result;
}

/* Reads "#M/D/YYYY[ H:M[:S]]#" at text; on success writes the SQLite form and returns its length. */
static size_t date_literal(const char *text, size_t length, char *out, size_t *used)
{
    int month, day, year, hour = 0, minute = 0, second = 0, end = 0;
    const char *close = memchr(text + 1, '#', length - 1);
    char body[64];

    if (!close || (size_t)(close - text - 1) >= sizeof body)
        return 0;
    memcpy(body, text + 1, close - text - 1);
    body[close - text - 1] = '\0';
    if (sscanf(body, "%d/%d/%d%n %d:%d%n:%d%n", &month, &day, &year, &end, &hour, &minute, &end,
               &second, &end) < 3 || body[end] != '\0')
        return 0;
    *used = close - text + 1;
    return (size_t)sprintf(out, "'%04d-%02d-%02d %02d:%02d:%02d'", year, month, day, hour, minute, second);
}

static char *access_to_sqlite(const SQLCHAR *sql, SQLINTEGER sql_length)
{
    size_t length = text_length(sql, sql_length);
    const char *text = (const char *)sql;
    /* The shortest literal, #1/1/1#, grows from 7 to 21 characters. */
    char *out = malloc(length * 3 + 1);
    size_t i = 0, j = 0, used;
    char quote = 0;

    while (i < length) {
        if (quote) {
            if (text[i] == quote)
                quote = 0;
        } else if (text[i] == '\'' || text[i] == '"') {
            quote = text[i];
        } else if (text[i] == '#') {
            size_t written = date_literal(text + i, length - i, out + j, &used);
            if (written) {
                i += used;
                j += written;
                continue;
            }
        }
        out[j++] = text[i++];
    }
    out[j] = '\0';
    return out;
}

static SQLRETURN hand_on(const char *name, SQLHSTMT statement, SQLCHAR *sql, SQLINTEGER length)
{
    statement_fn next = (statement_fn)dlsym(RTLD_NEXT, name);
    char *text = access_to_sqlite(sql, length);
    SQLRETURN result = next(statement, (SQLCHAR *)text, SQL_NTS);
    free(text);
    return result;
}

SQLRETURN SQL_API SQLPrepare(SQLHSTMT statement, SQLCHAR *sql, SQLINTEGER length)
{
    return hand_on("SQLPrepare", statement, sql, length);
}

SQLRETURN SQL_API SQLExecDirect(SQLHSTMT statement, SQLCHAR *sql, SQLINTEGER length)
{
    return hand_on("SQLExecDirect", statement, sql, length);
}
