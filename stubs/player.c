/*
 * Stand-in for the media player, not part of the program. It is built as PotPlayerMini.exe so that
 * the program finds it by name, keeps a playlist and answers the window messages the program sends
 * (forwarded by the user32 stand-in) and the reads and writes of its memory (forwarded by the
 * kernel32 stand-in), on the UNIX socket given as its only argument. Nothing is played aloud: the
 * position follows the clock, and each entry's length comes from its WAV header. Every command
 * carried out is printed, one line each.
 */
#include "client.h"
#include <stdarg.h>
#include <stdio.h>
#include <time.h>

#define MAX_ENTRIES 1024
#define TITLE_BLOCK 512

struct entry { char *path; char *title; int length_ms; };

static struct entry list[MAX_ENTRIES];
static int count, current, status; /* status: 0 stopped, 1 playing, 3 paused */
static int64_t started_ms, base_ms;  /* position = base_ms (+ time since started_ms while playing) */
static int fullscreen;

static int64_t now_ms(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return (int64_t)ts.tv_sec * 1000 + ts.tv_nsec / 1000000;
}

static void say(const char *format, ...) __attribute__((format(printf, 1, 2)));
static void say(const char *format, ...)
{
    va_list args;
    va_start(args, format);
    vprintf(format, args);
    va_end(args);
    putchar('\n');
    fflush(stdout);
}

/* Length of a PCM WAV file in ms from its fmt and data chunks; 0 when it is not one. */
static int wav_length_ms(const char *path)
{
    FILE *f = fopen(path, "rb");
    unsigned char head[12], chunk[8];
    uint32_t byte_rate = 0, data_size = 0, size;
    int found = 0;
    if (!f) return 0;
    if (fread(head, 1, 12, f) == 12 && !memcmp(head, "RIFF", 4) && !memcmp(head + 8, "WAVE", 4)) {
        while (fread(chunk, 1, 8, f) == 8) {
            memcpy(&size, chunk + 4, 4);
            if (!memcmp(chunk, "fmt ", 4) && size >= 12) {
                unsigned char fmt[12];
                if (fread(fmt, 1, 12, f) != 12) break;
                memcpy(&byte_rate, fmt + 8, 4);
                fseek(f, (long)(size - 12 + (size & 1)), SEEK_CUR);
            } else if (!memcmp(chunk, "data", 4)) {
                data_size = size;
                found = 1;
                break;
            } else {
                fseek(f, (long)(size + (size & 1)), SEEK_CUR);
            }
        }
    }
    fclose(f);
    return found && byte_rate ? (int)((int64_t)data_size * 1000 / byte_rate) : 0;
}

/* The title is the file name without folder and extension. */
static char *title_of(const char *path)
{
    const char *name = strrchr(path, '/');
    char *title = calloc(1, TITLE_BLOCK), *dot;
    strncpy(title, name ? name + 1 : path, TITLE_BLOCK - 1);
    if ((dot = strrchr(title, '.')) != NULL) *dot = 0;
    return title;
}

static int position(void)
{
    int64_t pos;
    if (status == 0) return -1;
    pos = base_ms + (status == 1 ? now_ms() - started_ms : 0);
    if (pos >= list[current].length_ms) {
        say("end of entry %d", current + 1);
        status = 0;
        return -1;
    }
    return (int)pos;
}

static void start_at(int64_t ms)
{
    base_ms = ms;
    started_ms = now_ms();
}

static int64_t user_command(int64_t command, int64_t arg)
{
    switch (command) {
    case 101:
        while (count > 0) { count--; free(list[count].path); free(list[count].title); }
        current = status = 0;
        say("clear");
        return 1;
    case 104: position(); return status;
    case 105: return position();
    case 106:
        if (status != 0) start_at(arg);
        say("seek %lld", (long long)arg);
        return 1;
    case 121:
        if (arg >= 0 && arg < count) current = (int)arg;
        say("list position %lld", (long long)arg);
        return 1;
    case 122: say("volume %lld", (long long)arg); return 1;
    case 123: say("panning %lld", (long long)arg); return 1;
    case 124: return count;
    case 125: return current;
    case 128:
        if (((uint64_t)arg >> 24 & 0xFF) != 0xDB) return 0;
        say("equalizer %lld = %lld", (long long)(arg >> 16 & 0xFF), (long long)(arg & 0xFFFF));
        return 1;
    case 211: return arg >= 0 && arg < count ? (int64_t)(intptr_t)list[arg].title : 0;
    case 291: {
        /* wParam is the address of NativeMethods.BasicFileInfo in this process */
        char *info = (char *)(intptr_t)arg, *file, *buffer, *title;
        int32_t length, seconds;
        memcpy(&file, info, sizeof file);
        memcpy(&buffer, info + 16, sizeof buffer);
        memcpy(&length, info + 24, 4);
        title = title_of(file);
        seconds = wav_length_ms(file) / 1000;
        if (length > 0) { strncpy(buffer, title, (size_t)length - 1); buffer[length - 1] = 0; }
        memcpy(info + 12, &seconds, 4);
        say("file info %s: %s, %d s", file, title, seconds);
        free(title);
        return 1;
    }
    }
    return 0;
}

static int64_t menu_command(int64_t id)
{
    switch (id) {
    case 40045:
        if (count == 0) return 0;
        status = 1;
        start_at(0);
        say("play %d %s", current + 1, list[current].title);
        return 1;
    case 40046:
        if (status == 1) { base_ms = position(); if (status == 1) { status = 3; say("pause"); } }
        else if (status == 3) { status = 1; started_ms = now_ms(); say("resume"); }
        return 1;
    case 40047: status = 0; say("stop"); return 1;
    case 40157: fullscreen = !fullscreen; say("full screen %s", fullscreen ? "on" : "off"); return 1;
    }
    return 0;
}

static int64_t send_message(struct stub_request *req, const char *data)
{
    if (req->msg == 1024) return user_command(req->b, req->a);
    if (req->msg == 273) return menu_command(req->a);
    if (req->msg == 74 && req->b == 100 && data && count < MAX_ENTRIES) {
        struct entry *e = &list[count++];
        e->path = strdup(data);
        e->title = title_of(data);
        e->length_ms = wav_length_ms(data);
        say("add %d %s (%d ms)", count, e->path, e->length_ms);
        return 1;
    }
    return 0;
}

static void serve(int fd)
{
    struct stub_request req;
    struct stub_reply rep = { 0, 0 };
    char *data = NULL;
    const void *out = NULL;
    if (stub_io(fd, &req, sizeof req, 0) != 0) return;
    if (req.len > 0) {
        data = calloc(1, req.len + 1);
        if (stub_io(fd, data, req.len, 0) != 0) { free(data); return; }
    }
    switch (req.op) {
    case OP_SEND: rep.result = send_message(&req, data); break;
    /* Blocks get one spare zero byte, so text written into them always ends. */
    case OP_ALLOC: rep.result = (int64_t)(intptr_t)calloc(1, (size_t)req.a + 1); break;
    case OP_FREE:
        if (req.c == 0x8000) free((void *)(intptr_t)req.a);
        rep.result = 1;
        break;
    case OP_WRITE:
        if (req.a != 0) { memcpy((void *)(intptr_t)req.a, data, req.len); rep.result = req.len; }
        break;
    case OP_READ:
        if (req.a != 0) { out = (const void *)(intptr_t)req.a; rep.len = (uint32_t)req.b; rep.result = 1; }
        break;
    }
    if (stub_io(fd, &rep, sizeof rep, 1) == 0 && rep.len > 0) stub_io(fd, (void *)out, rep.len, 1);
    free(data);
}

int main(int argc, char **argv)
{
    struct sockaddr_un addr = { .sun_family = AF_UNIX };
    int server = socket(AF_UNIX, SOCK_STREAM, 0);
    if (argc != 2) { fprintf(stderr, "usage: %s SOCKET\n", argv[0]); return 2; }
    strncpy(addr.sun_path, argv[1], sizeof addr.sun_path - 1);
    unlink(argv[1]);
    if (bind(server, (struct sockaddr *)&addr, sizeof addr) != 0 || listen(server, 16) != 0) {
        perror("player");
        return 1;
    }
    say("player ready on %s", argv[1]);
    for (;;) {
        int fd = accept(server, NULL, NULL);
        if (fd < 0) continue;
        serve(fd);
        close(fd);
    }
}
