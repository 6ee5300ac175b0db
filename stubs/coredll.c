/* Stand-in for the Pocket PC's coredll.dll, which these machines lack: only the calls that
 * src/APIfunc.vb declares and the program makes. The battery and memory figures come from a text
 * file of "Name=value" lines named by the structure fields, read on every call; the environment
 * variable COREDLL_STATE gives its path. Power requests and sounds are only reported on standard
 * error. The structures mirror the native layouts of power_st2 and mem_st. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <stddef.h>
#include <time.h>
#include <unistd.h>

typedef struct {
    unsigned char ACLineStatus, BatteryFlag, BatteryLifePercent, Reserved1;
    int BatteryLifeTime, BatteryFullLifeTime;
    unsigned char Reserved2, BackupBatteryFlag, BackupBatteryLifePercent, Reserved3;
    int BackupBatteryLifeTime, BackupBatteryFullLifeTime;
    int BatteryVoltage, BatteryCurrent, BatteryAverageCurrent, BatteryAverageInterval;
    int BatterymAHourConsumed, BatteryTemperature, BackupBatteryVoltage;
    unsigned char BatteryChemistry;
} power_st2;

typedef struct {
    int dwLength, dwMemoryLoad, dwTotalPhys, dwAvailPhys;
    int dwTotalPageFile, dwAvailPageFile, dwTotalVirtual, dwAvailVirtual;
} mem_st;

typedef struct { const char *name; size_t offset, size; } field;

#define BYTE(s, f) { #f, offsetof(s, f), 1 }
#define INT(s, f) { #f, offsetof(s, f), 4 }

/* The fields that the program reads. */
static const field power_fields[] = {
    BYTE(power_st2, ACLineStatus), BYTE(power_st2, BatteryFlag), BYTE(power_st2, BatteryLifePercent),
    INT(power_st2, BatteryLifeTime), INT(power_st2, BatteryCurrent), INT(power_st2, BatteryTemperature),
    { NULL, 0, 0 }
};

static const field mem_fields[] = {
    INT(mem_st, dwMemoryLoad), INT(mem_st, dwTotalPhys), INT(mem_st, dwAvailPhys),
    { NULL, 0, 0 }
};

/* Fills the named fields of a structure from the state file; 0 when there is no file to read. */
static int read_state(void *target, const field *fields)
{
    const char *path = getenv("COREDLL_STATE");
    char line[256];
    FILE *f;
    if (path == NULL || (f = fopen(path, "r")) == NULL)
        return 0;
    while (fgets(line, sizeof line, f) != NULL) {
        char *value = strchr(line, '=');
        const field *x;
        if (value == NULL)
            continue;
        *value++ = '\0';
        for (x = fields; x->name != NULL; x++) {
            if (strcmp(x->name, line) == 0) {
                long long n = strtoll(value, NULL, 10);
                if (x->size == 1)
                    *((unsigned char *)target + x->offset) = (unsigned char)n;
                else {
                    int i = (int)(unsigned int)n;
                    memcpy((char *)target + x->offset, &i, 4);
                }
            }
        }
    }
    fclose(f);
    return 1;
}

int GetSystemPowerStatusEx2(power_st2 *status, int length, int update)
{
    (void)update;
    memset(status, 0, sizeof *status);
    return read_state(status, power_fields) ? length : 0;
}

void GlobalMemoryStatus(mem_st *status)
{
    read_state(status, mem_fields);
}

int SetSystemPowerState(const char *state, int flags, int options)
{
    (void)state;
    fprintf(stderr, "SetSystemPowerState: flags 0x%X%s%s, options 0x%X%s\n", (unsigned)flags,
            (flags & 0x100000) ? " (idle)" : "", (flags & 0x800000) ? " (reset)" : "",
            (unsigned)options, (options & 0x1000) ? " (force)" : "");
    return 0;
}

/* The device's "\windows\alarm1" is /windows/alarm1 here. */
int PlaySound(const char *sound, void *module, int flags)
{
    char path[1024];
    char *c;
    (void)module;
    fprintf(stderr, "PlaySound: %s, flags 0x%X\n", sound ? sound : "(stop)", (unsigned)flags);
    if (sound == NULL)
        return 1;
    snprintf(path, sizeof path, "%s", sound);
    for (c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    return access(path, F_OK) == 0;
}

int QueryPerformanceCounter(long long *count)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    *count = (long long)now.tv_sec * 1000000 + now.tv_nsec / 1000;
    return 1;
}

int QueryPerformanceFrequency(long long *frequency)
{
    *frequency = 1000000;
    return 1;
}
