/*
 * Stand-in for the parts of Windows' user32 and gdi32 that the program calls, for Mono on X11.
 * It is no part of the VB program: Mono sends the program's P/Invokes here through the Mono
 * config that the start script makes (see README.md).
 *
 * user32: window longs kept per window, layered-window attributes accepted, cursors from files.
 * gdi32:  a screen DC on the X display, memory DCs, and bitmaps as pixel buffers under small
 *         integer handles; BitBlt from the screen DC reads the root window's pixels.
 * gdiplus: GdipCreateBitmapFromHBITMAP turns one of these bitmaps into a GDI+ bitmap and hands
 *         any other handle on to libgdiplus.
 */
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <X11/cursorfont.h>
#include <dlfcn.h>
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

static Display *display;

static Display *open_display(void)
{
    if (!display)
        display = XOpenDisplay(NULL);
    return display;
}

/* ---- user32 ---- */

#define MAX_LONGS 256
static struct { intptr_t hwnd; int index; int value; } longs[MAX_LONGS];
static int long_count;

static int *find_long(intptr_t hwnd, int index, int add)
{
    for (int i = 0; i < long_count; i++)
        if (longs[i].hwnd == hwnd && longs[i].index == index)
            return &longs[i].value;
    if (!add || long_count == MAX_LONGS)
        return NULL;
    longs[long_count].hwnd = hwnd;
    longs[long_count].index = index;
    longs[long_count].value = 0;
    return &longs[long_count++].value;
}

int GetWindowLong(intptr_t hwnd, int index)
{
    int *value = find_long(hwnd, index, 0);
    return value ? *value : 0;
}

int SetWindowLong(intptr_t hwnd, int index, int new_value)
{
    int *value = find_long(hwnd, index, 1);
    int old = 0;
    if (value) {
        old = *value;
        *value = new_value;
    }
    return old;
}

int SetLayeredWindowAttributes(intptr_t hwnd, int key, unsigned char alpha, int flags)
{
    return 1;
}

/* An X cursor for a cursor file that exists; 0 when it doesn't or there is no display. */
intptr_t LoadCursorFromFile(const char *path)
{
    if (!path || access(path, R_OK) != 0 || !open_display())
        return 0;
    Cursor cursor = XCreateFontCursor(display, XC_pencil);
    XFlush(display);
    return (intptr_t)cursor;
}

/* ---- gdi32 ---- */

enum { FREE, SCREEN_DC, MEMORY_DC, BITMAP };
#define MAX_OBJECTS 64
#define FIRST_HANDLE 0x100
static struct {
    int kind;
    int selected;            /* DC: the bitmap handle selected into it */
    int width, height;       /* bitmap */
    uint32_t *pixels;        /* bitmap: BGRA, top row first */
} objects[MAX_OBJECTS];

static int new_object(int kind)
{
    for (int i = 0; i < MAX_OBJECTS; i++)
        if (objects[i].kind == FREE) {
            memset(&objects[i], 0, sizeof objects[i]);
            objects[i].kind = kind;
            return FIRST_HANDLE + i;
        }
    return 0;
}

static int object_kind(intptr_t handle)
{
    if (handle < FIRST_HANDLE || handle >= FIRST_HANDLE + MAX_OBJECTS)
        return FREE;
    return objects[handle - FIRST_HANDLE].kind;
}

#define OBJECT(handle) objects[(handle) - FIRST_HANDLE]

int CreateDCA(const char *driver, const char *device, const char *output, const void *init)
{
    if (!open_display())
        return 0;
    return new_object(SCREEN_DC);
}

int CreateCompatibleDC(int hdc)
{
    return new_object(MEMORY_DC);
}

int CreateCompatibleBitmap(int hdc, int width, int height)
{
    if (width <= 0 || height <= 0)
        return 0;
    int handle = new_object(BITMAP);
    if (!handle)
        return 0;
    OBJECT(handle).width = width;
    OBJECT(handle).height = height;
    OBJECT(handle).pixels = calloc((size_t)width * height, 4);
    if (!OBJECT(handle).pixels) {
        OBJECT(handle).kind = FREE;
        return 0;
    }
    return handle;
}

/* Selects a bitmap into a DC and gives back the one it held before. */
int SelectObject(int hdc, int hobject)
{
    int kind = object_kind(hdc);
    if (kind != MEMORY_DC && kind != SCREEN_DC)
        return 0;
    int old = OBJECT(hdc).selected;
    OBJECT(hdc).selected = object_kind(hobject) == BITMAP ? hobject : 0;
    return old;
}

/* Copies from the screen DC into the bitmap selected into the destination DC. */
int BitBlt(int dest, int dx, int dy, int width, int height, int src, int sx, int sy, int rop)
{
    if (object_kind(dest) != MEMORY_DC || object_kind(src) != SCREEN_DC)
        return 0;
    int bitmap = OBJECT(dest).selected;
    if (!bitmap || !open_display())
        return 0;
    int screen = DefaultScreen(display);
    int screen_width = DisplayWidth(display, screen), screen_height = DisplayHeight(display, screen);
    /* Clip the source to the screen and the destination to the bitmap. */
    int x0 = sx < 0 ? 0 : sx, y0 = sy < 0 ? 0 : sy;
    int x1 = sx + width > screen_width ? screen_width : sx + width;
    int y1 = sy + height > screen_height ? screen_height : sy + height;
    if (x1 - (sx - dx) > OBJECT(bitmap).width) x1 = OBJECT(bitmap).width + sx - dx;
    if (y1 - (sy - dy) > OBJECT(bitmap).height) y1 = OBJECT(bitmap).height + sy - dy;
    if (x0 - sx + dx < 0) x0 = sx - dx;
    if (y0 - sy + dy < 0) y0 = sy - dy;
    if (x1 <= x0 || y1 <= y0)
        return 1;
    XImage *image = XGetImage(display, RootWindow(display, screen), x0, y0, x1 - x0, y1 - y0,
                              AllPlanes, ZPixmap);
    if (!image)
        return 0;
    for (int y = y0; y < y1; y++)
        for (int x = x0; x < x1; x++) {
            unsigned long pixel = XGetPixel(image, x - x0, y - y0);
            OBJECT(bitmap).pixels[(size_t)(y - sy + dy) * OBJECT(bitmap).width + (x - sx + dx)] =
                0xFF000000u | (uint32_t)(pixel & 0xFFFFFF);
        }
    XDestroyImage(image);
    return 1;
}

int DeleteDC(int hdc)
{
    int kind = object_kind(hdc);
    if (kind != MEMORY_DC && kind != SCREEN_DC)
        return 0;
    OBJECT(hdc).kind = FREE;
    return 1;
}

int DeleteObject(int hobject)
{
    if (object_kind(hobject) != BITMAP)
        return 0;
    free(OBJECT(hobject).pixels);
    OBJECT(hobject).pixels = NULL;
    OBJECT(hobject).kind = FREE;
    return 1;
}

/* ---- gdiplus ---- */

#define PIXEL_FORMAT_32BPP_ARGB 0x26200A
typedef int (*from_hbitmap_fn)(void *, void *, void **);
typedef int (*from_scan0_fn)(int, int, int, int, void *, void **);
typedef int (*clone_area_fn)(int, int, int, int, int, void *, void **);
typedef int (*dispose_fn)(void *);

static void *gdiplus_function(const char *name)
{
    static void *library;
    if (!library)
        library = dlopen("libgdiplus.so.0", RTLD_LAZY);
    return library ? dlsym(library, name) : NULL;
}

int GdipCreateBitmapFromHBITMAP(void *hbitmap, void *hpalette, void **bitmap)
{
    intptr_t handle = (intptr_t)hbitmap;
    if (object_kind(handle) != BITMAP) {
        from_hbitmap_fn from_hbitmap = (from_hbitmap_fn)gdiplus_function("GdipCreateBitmapFromHBITMAP");
        return from_hbitmap ? from_hbitmap(hbitmap, hpalette, bitmap) : 2; /* InvalidParameter */
    }
    from_scan0_fn from_scan0 = (from_scan0_fn)gdiplus_function("GdipCreateBitmapFromScan0");
    clone_area_fn clone_area = (clone_area_fn)gdiplus_function("GdipCloneBitmapAreaI");
    dispose_fn dispose = (dispose_fn)gdiplus_function("GdipDisposeImage");
    if (!from_scan0 || !clone_area || !dispose)
        return 2;
    int width = OBJECT(handle).width, height = OBJECT(handle).height;
    void *view = NULL;
    /* The bitmap over our buffer is only a view: the clone owns its pixels, so DeleteObject
       may free the buffer afterwards. */
    int status = from_scan0(width, height, width * 4, PIXEL_FORMAT_32BPP_ARGB, OBJECT(handle).pixels, &view);
    if (status != 0)
        return status;
    status = clone_area(0, 0, width, height, PIXEL_FORMAT_32BPP_ARGB, view, bitmap);
    dispose(view);
    return status;
}
