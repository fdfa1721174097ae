/* Stand-in for the controller's hardware: the simulated rack file (see ../shared/RACK.md), shared
 * by the native stand-ins. PAC_RACK names the file, else rack.txt in the current folder; the file
 * is read afresh on every call, so changes made on disk are seen at once. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define RACK_LINE 512

static const char *rack_path(void)
{
    const char *p = getenv("PAC_RACK");
    return (p && *p) ? p : "rack.txt";
}

/* Copies the value of key into out; returns 1 when the file holds the key, 0 otherwise. */
static int rack_get(const char *key, char *out, size_t size)
{
    char line[RACK_LINE];
    size_t klen = strlen(key);
    int found = 0;
    FILE *f = fopen(rack_path(), "r");
    if (!f) return 0;
    while (fgets(line, sizeof line, f)) {
        line[strcspn(line, "\r\n")] = 0;
        if (line[0] == '#' || strncmp(line, key, klen) != 0 || line[klen] != '=') continue;
        snprintf(out, size, "%s", line + klen + 1);
        found = 1;
    }
    fclose(f);
    return found;
}

/* The number under key (decimal, or hexadecimal with 0x), or def when the key is missing. */
static double rack_num(const char *key, double def)
{
    char v[RACK_LINE];
    if (!rack_get(key, v, sizeof v)) return def;
    if (v[0] == '0' && (v[1] == 'x' || v[1] == 'X')) return (double)strtol(v, NULL, 16);
    return strtod(v, NULL);
}

/* Writes key=value, replacing the key's line or adding one, and keeping every other line. */
static void rack_set(const char *key, const char *value)
{
    char line[RACK_LINE], tmp[4096];
    size_t klen = strlen(key);
    int done = 0;
    FILE *in = fopen(rack_path(), "r"), *out;
    snprintf(tmp, sizeof tmp, "%s.tmp", rack_path());
    out = fopen(tmp, "w");
    if (!out) { if (in) fclose(in); return; }
    while (in && fgets(line, sizeof line, in)) {
        if (line[0] != '#' && strncmp(line, key, klen) == 0 && line[klen] == '=') {
            if (!done) fprintf(out, "%s=%s\n", key, value);
            done = 1;
        } else {
            fputs(line, out);
            if (!strchr(line, '\n')) fputc('\n', out);
        }
    }
    if (!done) fprintf(out, "%s=%s\n", key, value);
    if (in) fclose(in);
    fclose(out);
    rename(tmp, rack_path());
}
