/*
 * liblabelprinter.so - stand-in for the label printer driver DLLs used by 001_barprint:
 * the TSC label printer library (tsclib.dll) and the Windows spooler's raw-printing
 * calls (winspool.drv). No real printer is driven. Each job is appended to a file named
 * after the printer ('/' replaced by '_') in $LABELPRINTER_DIR (default /tmp/labelprinter,
 * created if missing), so what a run "printed" can be read back.
 * Mono maps the DLLs here with <dllmap dll="tsclib.dll" target="liblabelprinter.so"/> and
 * <dllmap dll="winspool.drv" target="liblabelprinter.so"/>. Strings arrive as UTF-8 and
 * are written through unchanged. TSC calls are recorded as TSPL lines ending "\r\n";
 * spooler jobs are written raw, byte for byte. Calls without an open port/document do nothing.
 */
#define _POSIX_C_SOURCE 200809L
#include <errno.h>
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>

#define S(s) ((s) ? (s) : "")

/* Opens (append mode) the job file for a printer; NULL for a NULL/empty name or on error. */
static FILE *open_job(const char *printer)
{
    const char *dir = getenv("LABELPRINTER_DIR");
    char path[4096];
    size_t n;
    if (!printer || !*printer) return NULL;
    if (!dir || !*dir) dir = "/tmp/labelprinter";
    n = (size_t)snprintf(path, sizeof path, "%s", dir);
    if (n >= sizeof path) return NULL;
    for (char *p = path + 1; *p; p++)               /* mkdir -p */
        if (*p == '/') { *p = 0; mkdir(path, 0777); *p = '/'; }
    if (mkdir(path, 0777) == 0) chmod(path, 0777);
    else if (errno != EEXIST) return NULL;
    if ((size_t)snprintf(path + n, sizeof path - n, "/%s", printer) >= sizeof path - n) return NULL;
    for (char *p = path + n + 1; *p; p++) if (*p == '/') *p = '_';
    return fopen(path, "ab");
}

/* ---- TSC library (tsclib.dll): one current job ---- */
static FILE *tsc;

static void line(const char *fmt, ...)
{
    va_list ap;
    if (!tsc) return;
    va_start(ap, fmt);
    vfprintf(tsc, fmt, ap);
    va_end(ap);
    fputs("\r\n", tsc);
    fflush(tsc);
}

void closeport(void) { if (tsc) { fclose(tsc); tsc = NULL; } }
void openport(const char *printer) { closeport(); tsc = open_job(printer); }
void clearbuffer(void) { line("CLS"); }
void sendcommand(const char *command) { line("%s", S(command)); }

void setup(const char *width, const char *height, const char *speed, const char *density,
           const char *sensor, const char *vertical, const char *offset)
{
    line("SIZE %s mm, %s mm", S(width), S(height));
    line("SPEED %s", S(speed));
    line("DENSITY %s", S(density));
    line("%s %s mm, %s mm", strcmp(S(sensor), "0") == 0 ? "GAP" : "BLINE", S(vertical), S(offset));
}

/* The real library renders the text in a Windows font as a bitmap. It is recorded as a
 * TSPL TEXT line: fontheight (in dots) stands in for both multipliers; fontstyle and
 * fontunderline (always 0 from the caller) are not recorded anywhere. */
void windowsfont(short x, short y, short fontheight, short rotation, short fontstyle,
                 short fontunderline, const char *facename, const char *text)
{
    (void)fontstyle; (void)fontunderline;
    line("TEXT %d,%d,\"%s\",%d,%d,%d,\"%s\"", x, y, S(facename), rotation, fontheight,
         fontheight, S(text));
}

void barcode(const char *x, const char *y, const char *type, const char *height,
             const char *readable, const char *rotation, const char *narrow,
             const char *wide, const char *code)
{
    line("BARCODE %s,%s,\"%s\",%s,%s,%s,%s,%s,\"%s\"", S(x), S(y), S(type), S(height),
         S(readable), S(rotation), S(narrow), S(wide), S(code));
}

void printlabel(const char *sets, const char *copies) { line("PRINT %s,%s", S(sets), S(copies)); }

/* ---- Windows spooler (winspool.drv), raw printing. BOOL=int32, DWORD=uint32. ---- */
typedef struct { const char *pDocName; const char *pOutputFile; const char *pDatatype; } DOC_INFO_1A;
typedef struct { char *name; FILE *f; } printer_t;
static uint32_t last_job;

int OpenPrinterA(const char *name, void **phPrinter, void *pDefault)
{
    printer_t *p;
    (void)pDefault;
    if (!phPrinter) return 0;
    *phPrinter = NULL;
    if (!name || !*name || !(p = calloc(1, sizeof *p))) return 0;
    if (!(p->name = strdup(name))) { free(p); return 0; }
    *phPrinter = p;
    return 1;
}

uint32_t StartDocPrinterA(void *h, uint32_t level, const DOC_INFO_1A *info)
{
    printer_t *p = h;
    if (!p || p->f || level != 1) return 0;
    if (info && info->pDatatype && strcasecmp(info->pDatatype, "RAW") != 0) return 0;
    if (!(p->f = open_job(p->name))) return 0;
    return ++last_job ? last_job : ++last_job;
}

int StartPagePrinter(void *h) { return h && ((printer_t *)h)->f; }
int EndPagePrinter(void *h) { return h && ((printer_t *)h)->f; }

int WritePrinter(void *h, const void *buf, uint32_t count, uint32_t *written)
{
    printer_t *p = h;
    size_t n = 0;
    if (written) *written = 0;
    if (!p || !p->f || (!buf && count)) return 0;
    if (count) n = fwrite(buf, 1, count, p->f);
    fflush(p->f);
    if (written) *written = (uint32_t)n;
    return n == count;
}

int EndDocPrinter(void *h)
{
    printer_t *p = h;
    if (!p || !p->f) return 0;
    fclose(p->f);
    p->f = NULL;
    return 1;
}

int ClosePrinter(void *h)
{
    printer_t *p = h;
    if (!p) return 0;
    if (p->f) fclose(p->f);
    free(p->name);
    free(p);
    return 1;
}
