/* Stand-in for the Tpci107 card and its driver Tpci107dll.dll, which can't be had here.
 * Built as libTpci107dll.so, which Mono loads for DllImport("Tpci107dll.dll").
 * The card's inputs come from the TPCI107_* environment variables, read at each call; what is
 * sent to the card is written as one line to the file TPCI107_LOG names, else to stderr. */
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>

typedef unsigned char byte;

static byte cleared; /* encoder counters cleared since the card was opened, bit i = channel i */

static void card_log(const char *fmt, ...)
{
    const char *path = getenv("TPCI107_LOG");
    FILE *f = path ? fopen(path, "a") : stderr;
    va_list ap;
    if (!f)
        return;
    va_start(ap, fmt);
    vfprintf(f, fmt, ap);
    va_end(ap);
    fputc('\n', f);
    fflush(f);
    if (f != stderr)
        fclose(f);
}

static unsigned long number(const char *name)
{
    const char *s = getenv(name);
    return s ? strtoul(s, NULL, 0) : 0;
}

/* Item ch of a list separated by spaces, or 0 where the list is shorter. */
static double item(const char *name, byte ch)
{
    const char *s = getenv(name);
    char *end;
    double v = 0;
    if (!s)
        return 0;
    for (int i = 0; i <= ch; i++) {
        v = strtod(s, &end);
        if (end == s)
            return 0;
        s = end;
    }
    return v;
}

int Tpci107_OpenDevice(byte DevNum)
{
    const char *cards = getenv("TPCI107_CARDS");
    card_log("Tpci107_OpenDevice %d", DevNum);
    cleared = 0;
    return DevNum < (cards ? atoi(cards) : 1) ? DevNum : -1;
}

void Tpci107_CloseDevice(int hDev) { card_log("Tpci107_CloseDevice %d", hDev); }

unsigned short Tpci107_DI(int hDev) { return (unsigned short)number("TPCI107_DI"); }

byte Tpci107_SDI(int hDev) { return (byte)number("TPCI107_SDI"); }

byte Tpci107_TS(int hDev) { return (byte)number("TPCI107_TS"); }

void Tpci107_DO(int hDev, unsigned short mData) { card_log("Tpci107_DO %d 0x%04X", hDev, mData); }

void Tpci107_DA_Config(int hDev, byte mCh, byte mRange)
{
    card_log("Tpci107_DA_Config %d %d %d", hDev, mCh, mRange);
}

void Tpci107_DA(int hDev, byte mCh, unsigned short mData)
{
    card_log("Tpci107_DA %d %d %d", hDev, mCh, mData);
}

void Tpci107_AD_Config(int hDev, byte mRange, byte mOsr, byte mCrc)
{
    card_log("Tpci107_AD_Config %d %d %d %d", hDev, mRange, mOsr, mCrc);
}

unsigned short Tpci107_AD(int hDev, byte mCh) { return (unsigned short)item("TPCI107_AD", mCh); }

void Tpci107_EcntMode(int hDev, byte mMode) { card_log("Tpci107_EcntMode %d 0x%X", hDev, mMode); }

int Tpci107_Ecnt(int hDev, byte mCh)
{
    return cleared >> mCh & 1 ? 0 : (int)item("TPCI107_ECNT", mCh);
}

void Tpci107_synEcntCls(int hDev, byte mChSel)
{
    card_log("Tpci107_synEcntCls %d 0x%X", hDev, mChSel);
    cleared |= mChSel;
}

double Tpci107_Freq(int hDev, byte mCh) { return item("TPCI107_FREQ", mCh); }
