/* Stand-in for winmm.dll's MCI command strings, a Windows DLL that is not to be had here. Mono
   loads it as libwinmm.so from beside MMChami.exe. It plays the MIDI sequencer device with no
   sound: it keeps the state of each alias that the commands name and answers from that state. */
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <time.h>
#include <unistd.h>

#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_OUT_OF_MEMORY 264
#define MCIERR_FILE_NOT_FOUND 275

struct device {
    char alias[64];
    int playing;
    struct timespec started;
};

static struct device devices[16];

static struct device *find(const char *alias)
{
    for (size_t i = 0; i < sizeof devices / sizeof devices[0]; i++)
        if (devices[i].alias[0] && strcasecmp(devices[i].alias, alias) == 0)
            return &devices[i];
    return NULL;
}

/* The first slot that no alias holds. */
static struct device *free_slot(void)
{
    for (size_t i = 0; i < sizeof devices / sizeof devices[0]; i++)
        if (!devices[i].alias[0])
            return &devices[i];
    return NULL;
}

/* Splits the command into words in place; a word in double quotes keeps its spaces. */
static int split(char *s, char **words, int max)
{
    int n = 0;
    while (n < max) {
        while (*s == ' ')
            s++;
        if (!*s)
            break;
        char end = ' ';
        if (*s == '"')
            end = *s++;
        words[n++] = s;
        while (*s && *s != end)
            s++;
        if (*s)
            *s++ = '\0';
    }
    return n;
}

static int open_device(char **words, int n)
{
    const char *alias = words[1];
    for (int i = 2; i + 1 < n; i++)
        if (strcasecmp(words[i], "alias") == 0)
            alias = words[i + 1];
    for (char *c = words[1]; *c; c++)
        if (*c == '\\')
            *c = '/';
    if (access(words[1], R_OK) != 0)
        return MCIERR_FILE_NOT_FOUND;
    struct device *d = find(alias);
    if (!d)
        d = free_slot();
    if (!d)
        return MCIERR_OUT_OF_MEMORY;
    snprintf(d->alias, sizeof d->alias, "%s", alias);
    d->playing = 0;
    return 0;
}

int mciSendStringA(const char *command, char *reply, unsigned int reply_length, int callback)
{
    char text[1024], *words[16];
    char answer[32] = "";
    (void)callback;
    snprintf(text, sizeof text, "%s", command ? command : "");
    int n = split(text, words, 16);
    if (n < 2)
        return MCIERR_UNRECOGNIZED_COMMAND;
    if (strcasecmp(words[0], "open") == 0)
        return open_device(words, n);

    struct device *d = find(words[1]);
    if (!d)
        return MCIERR_INVALID_DEVICE_NAME;
    if (strcasecmp(words[0], "play") == 0) {
        d->playing = 1;
        clock_gettime(CLOCK_MONOTONIC, &d->started);
    } else if (strcasecmp(words[0], "close") == 0) {
        d->alias[0] = '\0';
    } else if (strcasecmp(words[0], "status") == 0 && n == 3 && strcasecmp(words[2], "mode") == 0) {
        snprintf(answer, sizeof answer, "%s", d->playing ? "playing" : "stopped");
    } else if (strcasecmp(words[0], "status") == 0 && n == 3 && strcasecmp(words[2], "position") == 0) {
        struct timespec now;
        long ms = 0;
        clock_gettime(CLOCK_MONOTONIC, &now);
        if (d->playing)
            ms = (now.tv_sec - d->started.tv_sec) * 1000 + (now.tv_nsec - d->started.tv_nsec) / 1000000;
        snprintf(answer, sizeof answer, "%ld", ms);
    } else {
        return MCIERR_UNRECOGNIZED_COMMAND;
    }
    if (reply && reply_length)
        snprintf(reply, reply_length, "%s", answer);
    return 0;
}

int mciGetErrorStringA(int error, char *buffer, unsigned int length)
{
    const char *text;
    switch (error) {
    case 0: text = "The command was carried out."; break;
    case MCIERR_UNRECOGNIZED_COMMAND: text = "The command is not recognized."; break;
    case MCIERR_INVALID_DEVICE_NAME: text = "The device is not open."; break;
    case MCIERR_OUT_OF_MEMORY: text = "Too many devices are open."; break;
    case MCIERR_FILE_NOT_FOUND: text = "The file was not found."; break;
    default: return 0;
    }
    if (buffer && length)
        snprintf(buffer, length, "%s", text);
    return 1;
}
