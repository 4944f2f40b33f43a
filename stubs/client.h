/*
 * Stand-in plumbing, not part of the program: the request format shared by the player stand-in
 * (player.c) and the Windows DLL stand-ins (user32.c, kernel32.c), which hand each call to the
 * player over the UNIX socket named by PLAYER_STUB_SOCKET.
 */
#ifndef STUB_CLIENT_H
#define STUB_CLIENT_H
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>
#include <sys/socket.h>
#include <sys/un.h>

enum { OP_SEND = 1, OP_ALLOC, OP_FREE, OP_WRITE, OP_READ };

struct stub_request { int32_t op; uint32_t msg; int64_t a, b, c; uint32_t len; };
struct stub_reply { int64_t result; uint32_t len; };

static int stub_io(int fd, void *buf, size_t n, int writing)
{
    char *p = buf;
    while (n > 0) {
        ssize_t r = writing ? write(fd, p, n) : read(fd, p, n);
        if (r <= 0) return -1;
        p += r;
        n -= (size_t)r;
    }
    return 0;
}

/* One request and its reply on a fresh connection; 0 when the player cannot be reached. */
__attribute__((unused)) static int64_t stub_call(int32_t op, uint32_t msg, int64_t a, int64_t b, int64_t c,
                         const void *data, uint32_t len, void *out, uint32_t outmax, uint32_t *outlen)
{
    const char *path = getenv("PLAYER_STUB_SOCKET");
    struct sockaddr_un addr = { .sun_family = AF_UNIX };
    struct stub_request req = { op, msg, a, b, c, len };
    struct stub_reply rep = { 0, 0 };
    int fd;
    if (outlen) *outlen = 0;
    if (!path) return 0;
    strncpy(addr.sun_path, path, sizeof addr.sun_path - 1);
    fd = socket(AF_UNIX, SOCK_STREAM, 0);
    if (fd < 0) return 0;
    if (connect(fd, (struct sockaddr *)&addr, sizeof addr) == 0
        && stub_io(fd, &req, sizeof req, 1) == 0
        && (len == 0 || stub_io(fd, (void *)data, len, 1) == 0)
        && stub_io(fd, &rep, sizeof rep, 0) == 0) {
        uint32_t keep = rep.len < outmax ? rep.len : outmax;
        if (keep > 0 && stub_io(fd, out, keep, 0) == 0 && outlen) *outlen = keep;
    }
    close(fd);
    return rep.result;
}
#endif
