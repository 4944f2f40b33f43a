/*
 * Stand-in for Shell32.dll (built as libShell32.so), not part of the program. SHGetStockIconInfo
 * hands out a blank 16x16 libgdiplus bitmap as the icon handle, which Mono's Icon.FromHandle takes.
 */
#include <stdint.h>

int GdipCreateBitmapFromScan0(int width, int height, int stride, int format, void *scan0, void **bitmap);

struct stock_icon_info { uint32_t size; void *icon; int32_t image_index; int32_t icon_index; };

intptr_t SHGetStockIconInfo(uint32_t id, uint32_t flags, struct stock_icon_info *info)
{
    (void)id; (void)flags;
    /* 0x26200A is PixelFormat32bppARGB */
    if (GdipCreateBitmapFromScan0(16, 16, 0, 0x26200A, 0, &info->icon) != 0)
        return (intptr_t)0x80004005; /* E_FAIL */
    return 0;
}
