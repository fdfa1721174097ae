/* Stand-in for pac_i8017HW.dll, the 8017HW analog input card's native driver, and for the card:
 * only the functions that 018's library declares, simulated over the rack file (rack.h).
 * Not the vendor's code. The card is slotN.module=8017HW; channel C's input is slotN.aiC. */
#include <math.h>
#include "rack.h"

#define ERR_NO_CARD 1
#define ERR_CHANNEL 2
#define ERR_GAIN 3

/* Gain codes and their input ranges: +/-10 V, +/-5 V, +/-2.5 V, +/-1.25 V, +/-20 mA. */
static const double ranges[] = { 10.0, 5.0, 2.5, 1.25, 20.0 };
#define GAINS (int)(sizeof ranges / sizeof ranges[0])

static double slot_num(int slot, const char *name, double def)
{
    char key[64];
    snprintf(key, sizeof key, "slot%d.%s", slot, name);
    return rack_num(key, def);
}

static int present(int slot)
{
    char key[32], v[RACK_LINE];
    snprintf(key, sizeof key, "slot%d.module", slot);
    return rack_get(key, v, sizeof v) && strncmp(v, "8017", 4) == 0;
}

short pac_i8017HW_GetLibVersion(void) { return 0x0100; }

void pac_i8017HW_GetLibDate(char *libDate) { strcpy(libDate, "Dec 15 2026"); }

short pac_i8017HW_Init(int slot) { return present(slot) ? 0 : ERR_NO_CARD; }

short pac_i8017HW_GetFirmwareVersion(int slot, short *firmware)
{
    if (!present(slot)) return ERR_NO_CARD;
    *firmware = (short)slot_num(slot, "firmware", 0);
    return 0;
}

/* 1: single-ended (16 channels), 0: differential (8 channels). */
short pac_i8017HW_GetSingleEndJumper(int slot, short *jumper)
{
    if (!present(slot)) return ERR_NO_CARD;
    *jumper = (short)slot_num(slot, "jumper", 1);
    return 0;
}

short pac_i8017HW_ReadGainOffset_Info(int slot, int gain, unsigned short *gainValue, short *offsetValue)
{
    char name[32];
    if (!present(slot)) return ERR_NO_CARD;
    if (gain < 0 || gain >= GAINS) return ERR_GAIN;
    snprintf(name, sizeof name, "gain%d", gain);
    *gainValue = (unsigned short)slot_num(slot, name, 0);
    snprintf(name, sizeof name, "offset%d", gain);
    *offsetValue = (short)slot_num(slot, name, 0);
    return 0;
}

short pac_i8017HW_SetLED(int slot, unsigned int led)
{
    char key[32], v[16];
    if (!present(slot)) return ERR_NO_CARD;
    snprintf(key, sizeof key, "slot%d.led", slot);
    snprintf(v, sizeof v, "0x%X", led);
    rack_set(key, v);
    return 0;
}

/* The channel's input, limited to the range of the gain code. */
static short read_input(int slot, int ch, int gain, double *value)
{
    char name[32];
    if (!present(slot)) return ERR_NO_CARD;
    if (ch < 0 || ch >= (slot_num(slot, "jumper", 1) != 0 ? 16 : 8)) return ERR_CHANNEL;
    if (gain < 0 || gain >= GAINS) return ERR_GAIN;
    snprintf(name, sizeof name, "ai%d", ch);
    *value = fmax(-ranges[gain], fmin(ranges[gain], slot_num(slot, name, 0)));
    return 0;
}

/* A reading as the signed 16-bit code of its range: full scale is 32768. */
static short to_code(double value, int gain)
{
    double code = round(value / ranges[gain] * 32768.0);
    return (short)fmax(-32768.0, fmin(32767.0, code));
}

short pac_i8017HW_ReadAI(int slot, int ch, int gain, float *fValue)
{
    double v;
    short err = read_input(slot, ch, gain, &v);
    if (!err) *fValue = (float)v;
    return err;
}

short pac_i8017HW_ReadAIHex(int slot, int ch, int gain, short *iValue)
{
    double v;
    short err = read_input(slot, ch, gain, &v);
    if (!err) *iValue = to_code(v, gain);
    return err;
}

/* The mean of averageCnt readings (at least one). */
static short read_average(int slot, int ch, int gain, unsigned short averageCnt, double *mean)
{
    double v, sum = 0;
    int i, n = averageCnt ? averageCnt : 1;
    for (i = 0; i < n; i++) {
        short err = read_input(slot, ch, gain, &v);
        if (err) return err;
        sum += v;
    }
    *mean = sum / n;
    return 0;
}

short pac_i8017H_ReadAI_AVG(int slot, int ch, int gain, unsigned short averageCnt, float *fValue)
{
    double v;
    short err = read_average(slot, ch, gain, averageCnt, &v);
    if (!err) *fValue = (float)v;
    return err;
}

short pac_i8017H_ReadAIHex_AVG(int slot, int ch, int gain, unsigned short averageCnt, short *iValue)
{
    double v;
    short err = read_average(slot, ch, gain, averageCnt, &v);
    if (!err) *iValue = to_code(v, gain);
    return err;
}
