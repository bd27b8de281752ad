/* Stand-in for the parts of user32.dll that SolleRel Shooter calls, over X11 on Linux.
 * Mono loads it as libuser32.so from LD_LIBRARY_PATH.
 * GetAsyncKeyState: Main's hotkeys (letters and Print Screen).
 * EnumWindows, IsWindowVisible, GetWindowRect: ScreenContainer's Window mode; the top-level
 * windows are the root window's children.
 * SetParent: ScreenContainer hands the bar back to the desktop after a capture. */
#include <X11/Xlib.h>
#include <X11/keysym.h>
#include <stdint.h>

typedef struct { int32_t left, top, right, bottom; } RECT;
typedef int (*WNDENUMPROC)(void *hwnd, void *lparam);

static Display *display(void)
{
    static Display *d;
    if (!d)
        d = XOpenDisplay(NULL);
    return d;
}

/* The high bit is set while the key is down now. */
int GetAsyncKeyState(int key)
{
    Display *d = display();
    KeySym sym = NoSymbol;
    char keys[32];
    KeyCode code;

    if (key >= 'A' && key <= 'Z')
        sym = XK_a + (key - 'A');
    else if (key == 0x2C) /* VK_SNAPSHOT */
        sym = XK_Print;
    if (!d || sym == NoSymbol || !(code = XKeysymToKeycode(d, sym)))
        return 0;
    XQueryKeymap(d, keys);
    return (keys[code / 8] & (1 << (code % 8))) ? 0x8000 : 0;
}

/* Topmost first: XQueryTree lists the children bottom to top. */
int EnumWindows(WNDENUMPROC callback, void *lparam)
{
    Display *d = display();
    Window root, parent, *children = NULL;
    unsigned int count, i;

    if (!d || !XQueryTree(d, DefaultRootWindow(d), &root, &parent, &children, &count))
        return 0;
    for (i = count; i > 0; i--)
        if (!callback((void *)(uintptr_t)children[i - 1], lparam))
            break;
    if (children)
        XFree(children);
    return 1;
}

int IsWindowVisible(void *hwnd)
{
    XWindowAttributes a;
    return display() && XGetWindowAttributes(display(), (Window)(uintptr_t)hwnd, &a) && a.map_state == IsViewable;
}

int GetWindowRect(void *hwnd, RECT *rect)
{
    Display *d = display();
    XWindowAttributes a;
    Window child;
    int x, y;

    if (!d || !XGetWindowAttributes(d, (Window)(uintptr_t)hwnd, &a))
        return 0;
    XTranslateCoordinates(d, (Window)(uintptr_t)hwnd, a.root, 0, 0, &x, &y, &child);
    rect->left = x;
    rect->top = y;
    rect->right = x + a.width;
    rect->bottom = y + a.height;
    return 1;
}

/* With no new parent, the desktop (the root window) becomes the parent of hwnd's top-level window:
 * the outermost window above hwnd whose parent is the root or not mapped. Mono parks a form whose
 * Owner is cleared under an unmapped window of its own, out of sight. */
void *SetParent(void *hwnd, void *parent)
{
    Display *d = display();
    Window w = (Window)(uintptr_t)hwnd, root, up = 0, *children;
    unsigned int count;
    XWindowAttributes a;

    if (!d)
        return NULL;
    while (XQueryTree(d, w, &root, &up, &children, &count)) {
        if (children)
            XFree(children);
        if (up == root || !XGetWindowAttributes(d, up, &a) || a.map_state == IsUnmapped)
            break;
        w = up;
    }
    if (!XGetWindowAttributes(d, w, &a))
        return NULL;
    XReparentWindow(d, w, parent ? (Window)(uintptr_t)parent : root, a.x, a.y);
    XFlush(d);
    return (void *)(uintptr_t)up;
}
