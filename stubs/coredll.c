/* Stand-in for coredll.dll, the controller OS's core library: only the functions that the
 * programs call. The performance counter runs on the system's monotonic clock; device power
 * states live in the rack file as power.<device name>=D0 ... D4. */
#include <time.h>
#include "rack.h"

#define ERROR_SUCCESS 0
#define ERROR_FILE_NOT_FOUND 2
#define ERROR_INVALID_PARAMETER 87

int QueryPerformanceFrequency(long long *frequency)
{
    *frequency = 1000000; /* counts of one microsecond */
    return 1;
}

int QueryPerformanceCounter(long long *count)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    *count = (long long)ts.tv_sec * 1000000 + ts.tv_nsec / 1000;
    return 1;
}

static int power_state(const char *device, char *key, size_t size)
{
    char v[RACK_LINE];
    snprintf(key, size, "power.%s", device ? device : "");
    if (!rack_get(key, v, sizeof v)) return -1;
    return atoi(v[0] == 'D' || v[0] == 'd' ? v + 1 : v);
}

int GetDevicePower(const char *device, int flags, int *state)
{
    char key[RACK_LINE];
    int s = power_state(device, key, sizeof key);
    (void)flags;
    if (s < 0) return ERROR_FILE_NOT_FOUND;
    *state = s;
    return ERROR_SUCCESS;
}

int SetDevicePower(const char *device, int flags, int state)
{
    char key[RACK_LINE], v[8];
    (void)flags;
    if (power_state(device, key, sizeof key) < 0) return ERROR_FILE_NOT_FOUND;
    if (state < 0 || state > 4) return ERROR_INVALID_PARAMETER;
    snprintf(v, sizeof v, "D%d", state);
    rack_set(key, v);
    return ERROR_SUCCESS;
}
