/* Not a stand-in but a fix for Mono's Windows Forms on X11, loaded with LD_PRELOAD by the start
 * script and the tests. When Mono scrolls a window (a scroll bar's thumb, a tree that expands, a
 * grid), it waits in XIfEvent for the X server's GraphicsExpose or NoExpose answer. Another
 * thread's message loop on the same display (the LR meter's and the marquee's forms run on threads
 * of their own) can take that answer first, and the wait never ends. Mono looks XIfEvent up with
 * dlsym; this library answers that look-up with a wait that gives up after a moment and then
 * reports NoExpose, so the scroll ends. Every other look-up goes to the real dlsym. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <poll.h>
#include <string.h>
#include <X11/Xlib.h>

typedef Bool (*Predicate)(Display *, XEvent *, XPointer);

static int patient_XIfEvent(Display *display, XEvent *event, Predicate predicate, XPointer arg)
{
    for (int waited = 0; waited < 250; waited += 5) {
        if (XCheckIfEvent(display, event, predicate, arg))
            return 0;
        struct pollfd fd = { ConnectionNumber(display), POLLIN, 0 };
        poll(&fd, 1, 5);
    }
    memset(event, 0, sizeof *event);
    event->type = NoExpose;
    return 0;
}

void *dlsym(void *handle, const char *name)
{
    static void *(*real_dlsym)(void *, const char *);
    if (!real_dlsym) {
        real_dlsym = (void *(*)(void *, const char *))dlvsym(RTLD_NEXT, "dlsym", "GLIBC_2.34");
        if (!real_dlsym)
            real_dlsym = (void *(*)(void *, const char *))dlvsym(RTLD_NEXT, "dlsym", "GLIBC_2.2.5");
    }
    if (name && strcmp(name, "XIfEvent") == 0)
        return (void *)patient_XIfEvent;
    return real_dlsym(handle, name);
}
