/* Stand-in for the PLC's native library (PLC64.DLL, and PLC32.DLL when built with -DDLLTYP=1).
 * The PLC is a device that cannot be had here: this library keeps the PLC's memory in the
 * process, all zero at start, and reads and writes it. Every call returns nonzero on success
 * and 0 on failure, and writes nothing when it fails. Built by the README's commands. */
#include <math.h>
#include <string.h>

#ifndef DLLTYP
#define DLLTYP 2
#endif

static unsigned char inputs[1024], outputs[1024], markers[1024];
static unsigned char blocks[256][256];          /* data blocks 1 to 255, 256 bytes each */
static unsigned short timers[256], counters[256];

/* The byte area of Typ (E 69, A 65, M 77, B 66 with DBNr 1 to 255), or 0. */
static unsigned char *area(int Typ, int DBNr, int *length)
{
    *length = 1024;
    switch (Typ) {
    case 'E': return inputs;
    case 'A': return outputs;
    case 'M': return markers;
    case 'B':
        if (DBNr < 1 || DBNr > 255) return 0;
        *length = 256;
        return blocks[DBNr];
    }
    return 0;
}

/* The word of timer or counter nr, or 0. */
static unsigned short *word(int Typ, int nr)
{
    if (nr < 0 || nr > 255) return 0;
    if (Typ == 'T') return &timers[nr];
    if (Typ == 'Z') return &counters[nr];
    return 0;
}

/* The first of size bytes from byte nr of Typ's area, or 0 when they don't fit in it. */
static unsigned char *range(int Typ, int nr, int DBNr, int size)
{
    int length;
    unsigned char *bytes = area(Typ, DBNr, &length);
    if (!bytes || size < 1 || nr < 0 || nr > length - size) return 0;
    return bytes + nr;
}

/* Checks size and range of ReadVal / WriteVal; gives the byte and the count of bytes. */
static unsigned char *place(int Typ, int nr, int DBNr, int size, int *count)
{
    if (size >= 0 && size <= 7) *count = 1;
    else if (size == 8 || size == 16 || size == 32) *count = size / 8;
    else return 0;
    return range(Typ, nr, DBNr, *count);
}

int ReadVal(int Typ, int nr, int DBNr, int size, int *val)
{
    int count, i, value = 0;
    unsigned short *w = word(Typ, nr);
    unsigned char *bytes;
    if (w) { *val = *w; return 1; }
    bytes = place(Typ, nr, DBNr, size, &count);
    if (!bytes) return 0;
    if (size <= 7) { *val = (bytes[0] >> size) & 1; return 1; }
    for (i = 0; i < count; i++) value = (int)((unsigned)value << 8 | bytes[i]);
    *val = value;
    return 1;
}

int WriteVal(int Typ, int nr, int DBNr, int size, int val)
{
    int count, i;
    unsigned short *w = word(Typ, nr);
    unsigned char *bytes;
    if (w) { *w = (unsigned short)val; return 1; }
    bytes = place(Typ, nr, DBNr, size, &count);
    if (!bytes) return 0;
    if (size <= 7) {
        bytes[0] = (unsigned char)((bytes[0] & ~(1 << size)) | (val & 1) << size);
        return 1;
    }
    for (i = count - 1; i >= 0; i--, val = (int)((unsigned)val >> 8)) bytes[i] = (unsigned char)val;
    return 1;
}

int ReadVals(int Typ, int nr, int DBNr, int size, unsigned char *Vals)
{
    unsigned char *bytes = range(Typ, nr, DBNr, size);
    if (!bytes) return 0;
    memcpy(Vals, bytes, size);
    return 1;
}

int WriteVals(int Typ, int nr, int DBNr, int size, unsigned char *Vals)
{
    unsigned char *bytes = range(Typ, nr, DBNr, size);
    if (!bytes) return 0;
    memcpy(bytes, Vals, size);
    return 1;
}

int ReadDB_S7(int nr, unsigned char *Baustein, int *Anzahl)
{
    int count = *Anzahl < 256 ? *Anzahl : 256;
    if (nr < 1 || nr > 255 || count < 1) { *Anzahl = 0; return 0; }
    memcpy(Baustein, blocks[nr], count);
    *Anzahl = count;
    return 1;
}

int WriteDB_S7(int nr, unsigned char *Baustein, int *Anzahl)
{
    if (nr < 1 || nr > 255 || *Anzahl < 1 || *Anzahl > 256) { *Anzahl = 0; return 0; }
    memcpy(blocks[nr], Baustein, *Anzahl);
    return 1;
}

int ReadDB(int nr, short *Baustein, int *Anzahl, int Synchron)
{
    (void)Synchron;
    return ReadDB_S7(nr, (unsigned char *)Baustein, Anzahl);
}

int WriteDB(int nr, short *Baustein, int *Anzahl, int Synchron)
{
    (void)Synchron;
    return WriteDB_S7(nr, (unsigned char *)Baustein, Anzahl);
}

short ChangeShortLOHI(short val)
{
    unsigned short v = (unsigned short)val;
    return (short)(v >> 8 | v << 8);
}

int ChangeLongLOHI(int val)
{
    unsigned v = (unsigned)val;
    return (int)(v >> 24 | (v >> 8 & 0xFF00) | (v << 8 & 0xFF0000) | v << 24);
}

/* S5 float: bits 31-24 the exponent (two's complement), bits 23-0 the mantissa, a two's
 * complement fraction normalised to 0.5 <= |m| < 1; value = m * 2^exponent. */
short FloatToMC5(float FloatVal, int *MC5Val)
{
    int exponent, mantissa;
    double m;
    if (FloatVal == 0) { *MC5Val = 0; return 1; }
    if (isnan(FloatVal) || isinf(FloatVal)) return 0;
    m = frexp(FloatVal, &exponent);
    if (exponent < -128 || exponent > 127) return 0;
    mantissa = (int)(m * 8388608.0);
    *MC5Val = (int)((unsigned)exponent << 24 | ((unsigned)mantissa & 0xFFFFFF));
    return 1;
}

short MC5ToFloat(int MC5Val, float *FloatVal)
{
    int exponent = (signed char)((unsigned)MC5Val >> 24);
    int mantissa = (int)((unsigned)MC5Val << 8) >> 8;
    *FloatVal = (float)ldexp(mantissa, exponent - 23);
    return 1;
}

int IEEEtoMC5(float FloatVal)
{
    int value = 0;
    FloatToMC5(FloatVal, &value);
    return value;
}

float MC5toIEEE(int MC5Val)
{
    float value;
    MC5ToFloat(MC5Val, &value);
    return value;
}

int DLLtyp(void)
{
    return DLLTYP;
}
