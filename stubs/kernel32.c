/*
 * Stand-in for the kernel32.dll calls that reach into another process (built as libkernel32.so and
 * given in LD_PRELOAD), not part of the program. Each call works on the player stand-in's memory.
 */
#include "client.h"

void *VirtualAllocEx(void *process, void *address, uint32_t size, uint32_t type, uint32_t protect)
{
    (void)process; (void)address; (void)type; (void)protect;
    return (void *)(intptr_t)stub_call(OP_ALLOC, 0, size, 0, 0, NULL, 0, NULL, 0, NULL);
}

int VirtualFreeEx(void *process, void *address, int32_t size, int32_t type)
{
    (void)process;
    return (int)stub_call(OP_FREE, 0, (intptr_t)address, size, type, NULL, 0, NULL, 0, NULL);
}

int WriteProcessMemory(void *process, void *address, const void *buffer, uint32_t size, intptr_t *written)
{
    int64_t done = stub_call(OP_WRITE, 0, (intptr_t)address, 0, 0, buffer, size, NULL, 0, NULL);
    (void)process;
    if (written) *written = (intptr_t)done;
    return done == size;
}

int ReadProcessMemory(void *process, void *address, void *buffer, int32_t size, int32_t *read)
{
    uint32_t got = 0;
    (void)process;
    stub_call(OP_READ, 0, (intptr_t)address, size, 0, NULL, 0, buffer, (uint32_t)size, &got);
    if (got < (uint32_t)size) ((char *)buffer)[got] = 0;
    if (read) *read = (int32_t)got;
    return got > 0;
}
