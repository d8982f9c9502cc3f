/* Stand-in for the Windows DLL user32 (libuser32.so beside the program): only SetParent, which
 * the threaded marquee (001) and the LR meter (002) use to put a form that runs on its own thread
 * inside a control. Under Mono's X11 driver a window handle is an X window, so the child window
 * is reparented with XReparentWindow. */
#include <X11/Xlib.h>
#include <stdint.h>

void *SetParent(void *child, void *parent)
{
    Display *display = XOpenDisplay(NULL);
    Window root, previous = 0, *children = NULL;
    unsigned int count = 0;

    if (display == NULL)
        return NULL;
    if (XQueryTree(display, (Window)(uintptr_t)child, &root, &previous, &children, &count) && children)
        XFree(children);
    XReparentWindow(display, (Window)(uintptr_t)child, (Window)(uintptr_t)parent, 0, 0);
    XCloseDisplay(display);
    return (void *)(uintptr_t)previous;
}
