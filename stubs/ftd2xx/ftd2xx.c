/*
 * Stand-in for FTDI's D2XX driver (FTD2XX.dll) and the DRAVIRIO controller behind it: the program's
 * own FTDIUSBDevice calls these functions unchanged. The controller is attached while the file
 * named by DRAVIRIO_STATE can be read; its lines are controller commands applied at each open.
 * Each command the program writes is appended to the file named by DRAVIRIO_LOG, when set.
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

typedef uint32_t FT_STATUS;
enum { FT_OK, FT_INVALID_HANDLE, FT_DEVICE_NOT_FOUND };
#define FT_PURGE_RX 1
#define FT_PURGE_TX 2
#define SERVOS 8
#define POSITIONS 8
#define NAME_LEN 64

struct servo {
    char name[NAME_LEN];
    char position_names[POSITIONS][NAME_LEN];
    double position_duty[POSITIONS];
    double duty, rate;
    int position;
};

static struct device {
    int open;
    struct servo servos[SERVOS];
    char reply[4096];  /* queued reply bytes */
    size_t reply_len;
    char command[256]; /* bytes written so far of the command under way */
    size_t command_len;
} dev;

static void queue(const char *text)
{
    size_t n = strlen(text);
    if (dev.reply_len + n > sizeof dev.reply)
        n = sizeof dev.reply - dev.reply_len;
    memcpy(dev.reply + dev.reply_len, text, n);
    dev.reply_len += n;
}

/* A reply ends in CR LF and a '>' prompt, the three characters the program drops. */
static void reply_text(const char *text)
{
    queue(text);
    queue("\r\n>");
}

static void reply_number(double value)
{
    char text[32];
    snprintf(text, sizeof text, "%.3f", value);
    reply_text(text);
}

static void copy_name(char *to, const char *from)
{
    snprintf(to, NAME_LEN, "%s", from);
}

/* Skips count space-separated words and returns what follows, or "" when there is nothing. */
static const char *after_words(const char *text, int count)
{
    while (count-- > 0) {
        const char *space = strchr(text, ' ');
        if (!space)
            return "";
        text = space + 1;
    }
    return text;
}

static void run(const char *command)
{
    char code[3] = {0};
    int s = -1, p = -1;
    double value;
    int words;

    if (strlen(command) < 2)
        return;
    memcpy(code, command, 2);
    words = sscanf(command + 2, "%d %d", &s, &p);
    if (strcmp(code, "V?") == 0) {
        reply_text("DRAVIRIO stand-in 1.0");
        return;
    }
    if (words < 1 || s < 0 || s >= SERVOS) {
        reply_text("?");
        return;
    }
    struct servo *sv = &dev.servos[s];
    if (strcmp(code, "Sg") == 0) {
        reply_text(sv->name);
    } else if (strcmp(code, "Sn") == 0) {
        copy_name(sv->name, after_words(command, 2));
        reply_text(sv->name);
    } else if (strcmp(code, "Ac") == 0) {
        if (sscanf(command + 2, "%d %lf", &s, &value) == 2)
            sv->rate = value;
        reply_number(sv->rate);
    } else if (strcmp(code, "Sr") == 0) {
        if (sscanf(command + 2, "%d %lf", &s, &value) == 2)
            sv->duty = value;
        reply_number(sv->duty);
    } else if ((words < 2 && strcmp(code, "Si") != 0) || (words == 2 && (p < 0 || p >= POSITIONS))) {
        reply_text("?");
    } else if (strcmp(code, "Ge") == 0) {
        reply_text(sv->position_names[p]);
    } else if (strcmp(code, "Se") == 0) {
        copy_name(sv->position_names[p], after_words(command, 3));
        reply_text(sv->position_names[p]);
    } else if (strcmp(code, "Sb") == 0) {
        sv->position = p;
        sv->duty = sv->position_duty[p];
        reply_number(sv->duty);
    } else if (strcmp(code, "Si") == 0) {
        char text[POSITIONS * 16] = "";
        if (sscanf(command + 2, "%d %d %lf", &s, &p, &value) == 3)
            sv->position_duty[p] = value;
        for (int i = 0; i < POSITIONS; i++)
            snprintf(text + strlen(text), 16, i ? " %.3f" : "%.3f", sv->position_duty[i]);
        reply_text(text);
    } else {
        reply_text("?");
    }
}

static void log_command(const char *command)
{
    const char *path = getenv("DRAVIRIO_LOG");
    FILE *log = path ? fopen(path, "a") : NULL;
    if (log) {
        fprintf(log, "%s\n", command);
        fclose(log);
    }
}

FT_STATUS FT_OpenEx(void *arg, uint32_t flags, void **handle)
{
    const char *path = getenv("DRAVIRIO_STATE");
    FILE *state;
    char line[256];

    (void)flags;
    if (!arg || strcmp((const char *)arg, "DRAVIRIO_0") != 0 || !path || !(state = fopen(path, "r")))
        return FT_DEVICE_NOT_FOUND;
    memset(&dev, 0, sizeof dev);
    while (fgets(line, sizeof line, state)) {
        line[strcspn(line, "\r\n")] = 0;
        run(line);
    }
    fclose(state);
    dev.reply_len = 0;
    dev.open = 1;
    *handle = &dev;
    return FT_OK;
}

#define CHECK(handle) if ((handle) != &dev || !dev.open) return FT_INVALID_HANDLE

FT_STATUS FT_Close(void *handle)
{
    CHECK(handle);
    dev.open = 0;
    return FT_OK;
}

FT_STATUS FT_ResetDevice(void *handle)
{
    CHECK(handle);
    dev.reply_len = dev.command_len = 0;
    return FT_OK;
}

FT_STATUS FT_Purge(void *handle, uint32_t mask)
{
    CHECK(handle);
    if (mask & FT_PURGE_RX)
        dev.reply_len = 0;
    if (mask & FT_PURGE_TX)
        dev.command_len = 0;
    return FT_OK;
}

FT_STATUS FT_GetQueueStatus(void *handle, uint32_t *rx_bytes)
{
    CHECK(handle);
    *rx_bytes = (uint32_t)dev.reply_len;
    return FT_OK;
}

FT_STATUS FT_Read(void *handle, void *buffer, uint32_t to_read, uint32_t *returned)
{
    CHECK(handle);
    size_t n = to_read < dev.reply_len ? to_read : dev.reply_len;
    memcpy(buffer, dev.reply, n);
    memmove(dev.reply, dev.reply + n, dev.reply_len - n);
    dev.reply_len -= n;
    *returned = (uint32_t)n;
    return FT_OK;
}

FT_STATUS FT_Write(void *handle, void *buffer, uint32_t to_write, uint32_t *written)
{
    CHECK(handle);
    const char *bytes = buffer;
    for (uint32_t i = 0; i < to_write; i++) {
        if (bytes[i] == 0) {
            dev.command[dev.command_len] = 0;
            log_command(dev.command);
            run(dev.command);
            dev.command_len = 0;
        } else if (dev.command_len < sizeof dev.command - 1) {
            dev.command[dev.command_len++] = bytes[i];
        }
    }
    *written = to_write;
    return FT_OK;
}
