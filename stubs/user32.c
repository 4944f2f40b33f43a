/*
 * Stand-in for user32.dll (built as libuser32.so), not part of the program. SendMessage hands each
 * window message to the player stand-in; DestroyIcon frees the libgdiplus bitmap that the
 * Shell32 stand-in hands out as an icon handle.
 */
#include "client.h"

int GdipDisposeImage(void *image);

/* wParam and lParam are read as NativeMethods declares them for each message. */
intptr_t SendMessage(void *hwnd, uint32_t msg, intptr_t wparam, intptr_t lparam)
{
    (void)hwnd;
    if (msg == 74) {
        /* WM_COPYDATA: lParam points at a COPYDATASTRUCT, here NativeMethods.CommandMessage */
        const struct { uintptr_t type; uint32_t size; const char *text; } *data = (const void *)lparam;
        const char *text = data->text;
        return stub_call(OP_SEND, msg, 0, (int64_t)data->type, 0, text, text ? (uint32_t)strlen(text) + 1 : 0, NULL, 0, NULL);
    }
    if (msg == 1024 && (int32_t)lparam == 291)
        return stub_call(OP_SEND, msg, (int64_t)wparam, 291, 0, NULL, 0, NULL, 0, NULL);
    return stub_call(OP_SEND, msg, (int32_t)wparam, (int32_t)lparam, 0, NULL, 0, NULL, 0, NULL);
}

int DestroyIcon(void *icon)
{
    return GdipDisposeImage(icon) == 0;
}
