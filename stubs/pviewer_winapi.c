/*
 * pviewer_winapi.c - a stand-in for the Windows KERNEL32 and user32 calls that P-Viewer makes
 * (through Declare lines in src/InitData.vb), for running the program on Linux under Mono.
 * Mono's <dllmap> entries in src/App.config send KERNEL32.DLL and user32.dll here.
 *
 * GetPrivateProfileString and WritePrivateProfileString really read and write INI files, like
 * Windows: section and key names are compared without case, "\" in paths is taken as "/", and
 * a write keeps the rest of the file. Strings are UTF-8 (Mono marshals Ansi and Auto so).
 * The three user32 calls only return harmless values.
 * The Declare lines mark their strings MarshalAs LPStr/LPTStr: by default Mono copies a VB
 * Declare's String arguments back into the caller, cutting non-ASCII text and failing on Nothing.
 *
 * Build: gcc -shared -fPIC -O2 -o libpviewer_winapi.so pviewer_winapi.c
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* Copy of a path with "\" turned into "/". */
static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    if (p)
        for (c = p; *c; c++)
            if (*c == '\\')
                *c = '/';
    return p;
}

/* The whole file as a NUL-terminated string, or NULL if it can't be read. */
static char *read_file(const char *path, size_t *len)
{
    char *upath = unix_path(path), *buf = NULL;
    FILE *f = upath ? fopen(upath, "rb") : NULL;
    size_t cap = 0, n = 0, r;

    free(upath);
    if (!f)
        return NULL;
    do {
        if (n + 4096 + 1 > cap) {
            char *nb = realloc(buf, cap = n + 65536);
            if (!nb) {
                free(buf);
                fclose(f);
                return NULL;
            }
            buf = nb;
        }
        r = fread(buf + n, 1, cap - n - 1, f);
        n += r;
    } while (r > 0);
    fclose(f);
    buf[n] = '\0';
    *len = n;
    return buf;
}

static int is_blank(char c) { return c == ' ' || c == '\t' || c == '\r'; }

/* Trims [*s, *e) of blanks. */
static void trim(const char **s, const char **e)
{
    while (*s < *e && is_blank(**s)) (*s)++;
    while (*e > *s && is_blank((*e)[-1])) (*e)--;
}

/* Does [s, e) equal name, without case? */
static int same_name(const char *s, const char *e, const char *name)
{
    size_t n = (size_t)(e - s);
    return strlen(name) == n && strncasecmp(s, name, n) == 0;
}

/* Where things are in an INI text; offsets into it, -1 when not found. */
struct ini_pos {
    long sec_start;   /* start of the "[section]" line */
    long sec_end;     /* start of the next section, or the end of the text */
    long sec_insert;  /* just after the section's last non-blank line */
    long key_start;   /* start of the "key=value" line */
    long key_end;     /* end of that line, after its newline */
    const char *key_s, *key_e;  /* the key's name as the file spells it */
    const char *val_s, *val_e;  /* the value, trimmed */
};

static void ini_find(const char *text, size_t len, const char *app, const char *key,
                     struct ini_pos *pos)
{
    const char *ls = text, *end = text + len;
    int in_sec = 0;

    pos->sec_start = pos->sec_end = pos->sec_insert = pos->key_start = pos->key_end = -1;
    pos->key_s = pos->key_e = pos->val_s = pos->val_e = NULL;
    if (len >= 3 && memcmp(text, "\xEF\xBB\xBF", 3) == 0)
        ls += 3; /* UTF-8 byte order mark */

    while (ls < end) {
        const char *nl = memchr(ls, '\n', (size_t)(end - ls));
        const char *le = nl ? nl + 1 : end;          /* line end with newline */
        const char *s = ls, *e = nl ? nl : end;       /* line content */

        trim(&s, &e);
        if (s < e && *s == '[') {
            const char *ns = s + 1, *ne = memchr(ns, ']', (size_t)(e - ns));
            if (!ne)
                ne = e;
            trim(&ns, &ne);
            if (in_sec) {
                pos->sec_end = ls - text;
                return;  /* only the first section of that name counts, as on Windows */
            }
            if (same_name(ns, ne, app)) {
                in_sec = 1;
                pos->sec_start = ls - text;
                pos->sec_insert = le - text;
            }
        } else if (in_sec && s < e) {
            const char *eq = memchr(s, '=', (size_t)(e - s));
            pos->sec_insert = le - text;
            if (eq && *s != ';' && key && pos->key_start < 0) {
                const char *ks = s, *ke = eq, *vs = eq + 1, *ve = e;
                trim(&ks, &ke);
                trim(&vs, &ve);
                if (same_name(ks, ke, key)) {
                    /* A value in matching quotes loses them. */
                    if (ve - vs >= 2 && (*vs == '"' || *vs == '\'') && ve[-1] == *vs) {
                        vs++;
                        ve--;
                    }
                    pos->key_start = ls - text;
                    pos->key_end = le - text;
                    pos->key_s = ks;
                    pos->key_e = ke;
                    pos->val_s = vs;
                    pos->val_e = ve;
                }
            }
        }
        ls = le;
    }
    if (in_sec)
        pos->sec_end = (long)len;
}

/*
 * Copies [s, e) into out and ends it with NUL: at most size - 1 bytes, as Mono gives a
 * StringBuilder of capacity size a buffer of only size + 1 bytes for its UTF-8 text. So ASCII
 * text gets size - 1 characters, as on Windows, and other text fewer; a UTF-8 sequence is never
 * cut. Returns the characters copied (UTF-16 units, as .NET counts them).
 */
static int copy_out(char *out, int size, const char *s, const char *e)
{
    int units = 0;
    char *o = out;

    if (!out || size <= 0)
        return 0;
    while (s < e) {
        unsigned char c = (unsigned char)*s;
        int n = c < 0x80 ? 1 : c >= 0xF0 ? 4 : c >= 0xE0 ? 3 : c >= 0xC0 ? 2 : 1;
        if (n > e - s || (o - out) + n > size - 1)
            break;
        memcpy(o, s, (size_t)n);
        o += n;
        s += n;
        units += n == 4 ? 2 : 1;
    }
    *o = '\0';
    return units;
}

int GetPrivateProfileString(const char *app, const char *key, const char *def,
                            char *out, int size, const char *file)
{
    size_t len = 0;
    char *text = (app && key && file) ? read_file(file, &len) : NULL;
    int r;

    if (text) {
        struct ini_pos pos;
        ini_find(text, len, app, key, &pos);
        if (pos.key_start >= 0) {
            r = copy_out(out, size, pos.val_s, pos.val_e);
            free(text);
            return r;
        }
        free(text);
    }
    /* Missing file, section or key: the default, without trailing blanks. */
    if (!def)
        def = "";
    {
        const char *ds = def, *de = def + strlen(def);
        while (de > ds && is_blank(de[-1])) de--;
        return copy_out(out, size, ds, de);
    }
}

/*
 * Sets key=value in the section, adding the section at the end when it is missing. A NULL value
 * deletes the key, a NULL key deletes the whole section. Returns 0 when the file can't be
 * written (e.g. its folder is missing), else 1.
 */
int WritePrivateProfileString(const char *app, const char *key, const char *value,
                              const char *file)
{
    size_t len = 0;
    char *text, *upath;
    const char *eol;
    struct ini_pos pos;
    FILE *f;
    int ok;

    if (!app || !file)
        return 0;
    text = read_file(file, &len);
    if (!text) {
        text = strdup("");
        len = 0;
    }
    eol = strstr(text, "\r\n") ? "\r\n" : "\n";
    ini_find(text, len, app, key, &pos);

    upath = unix_path(file);
    f = upath ? fopen(upath, "wb") : NULL;
    free(upath);
    if (!f) {
        free(text);
        return 0;
    }

    if (!key) {
        /* Delete the section. */
        if (pos.sec_start >= 0) {
            fwrite(text, 1, (size_t)pos.sec_start, f);
            fwrite(text + pos.sec_end, 1, len - (size_t)pos.sec_end, f);
        } else {
            fwrite(text, 1, len, f);
        }
    } else if (pos.key_start >= 0) {
        /* Replace (or delete) the key's line; the key keeps the file's spelling. */
        fwrite(text, 1, (size_t)pos.key_start, f);
        if (value)
            fprintf(f, "%.*s=%s%s", (int)(pos.key_e - pos.key_s), pos.key_s, value, eol);
        fwrite(text + pos.key_end, 1, len - (size_t)pos.key_end, f);
    } else if (!value) {
        fwrite(text, 1, len, f);  /* nothing to delete */
    } else if (pos.sec_start >= 0) {
        /* Add the key after the section's last line. */
        fwrite(text, 1, (size_t)pos.sec_insert, f);
        if (pos.sec_insert > 0 && text[pos.sec_insert - 1] != '\n')
            fputs(eol, f);
        fprintf(f, "%s=%s%s", key, value, eol);
        fwrite(text + pos.sec_insert, 1, len - (size_t)pos.sec_insert, f);
    } else {
        /* Add the section at the end. */
        fwrite(text, 1, len, f);
        if (len > 0 && text[len - 1] != '\n')
            fputs(eol, f);
        fprintf(f, "[%s]%s%s=%s%s", app, eol, key, value, eol);
    }

    ok = fclose(f) == 0;
    free(text);
    return ok ? 1 : 0;
}

/* user32: there is no foreground window or thread to attach to here. */
void *GetForegroundWindow(void) { return NULL; }

int GetWindowThreadProcessId(void *hwnd, int *process_id)
{
    (void)hwnd;
    if (process_id)
        *process_id = 0;
    return 0;
}

int AttachThreadInput(int id_attach, int id_attach_to, int attach)
{
    (void)id_attach;
    (void)id_attach_to;
    (void)attach;
    return 1;
}
