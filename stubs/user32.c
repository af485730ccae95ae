/* Stand-in for Windows' user32.dll, built as libuser32.so, which Mono loads before its own
   fallback. Only the two functions that FormMain declares, over X11:
   FindWindow finds a window by its WM_CLASS and title; SendMessage closes a window on
   WM_SYSCOMMAND/SC_CLOSE and does nothing for any other message. */
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <X11/Xlib.h>
#include <X11/Xutil.h>

#define WM_SYSCOMMAND 0x0112
#define SC_CLOSE 0xF060

static int matches(Display *display, Window window, const char *class_name, const char *window_name)
{
    XClassHint hint = { NULL, NULL };
    char *title = NULL;
    int found = class_name == NULL;
    if (!found && XGetClassHint(display, window, &hint))
        found = hint.res_class != NULL && strcmp(hint.res_class, class_name) == 0;
    if (found && window_name != NULL) {
        XFetchName(display, window, &title);
        found = strcmp(title != NULL ? title : "", window_name) == 0;
    }
    if (hint.res_name) XFree(hint.res_name);
    if (hint.res_class) XFree(hint.res_class);
    if (title) XFree(title);
    return found;
}

/* Searches below parent, so that a window manager's frames are looked through. */
static Window search(Display *display, Window parent, const char *class_name, const char *window_name)
{
    Window root, up, *children = NULL, result = 0;
    unsigned int count = 0;
    if (!XQueryTree(display, parent, &root, &up, &children, &count))
        return 0;
    for (unsigned int i = 0; i < count && result == 0; i++) {
        if (matches(display, children[i], class_name, window_name))
            result = children[i];
        else
            result = search(display, children[i], class_name, window_name);
    }
    if (children) XFree(children);
    return result;
}

intptr_t FindWindow(const char *class_name, const char *window_name)
{
    Display *display = XOpenDisplay(NULL);
    if (display == NULL)
        return 0;
    Window window = search(display, DefaultRootWindow(display), class_name, window_name);
    XCloseDisplay(display);
    return (intptr_t)window;
}

int SendMessage(intptr_t hwnd, int message, int wparam, int lparam)
{
    (void)lparam;
    if (message != WM_SYSCOMMAND || (wparam & 0xFFF0) != SC_CLOSE)
        return 0;
    Display *display = XOpenDisplay(NULL);
    if (display == NULL)
        return 0;
    XEvent event;
    memset(&event, 0, sizeof event);
    event.xclient.type = ClientMessage;
    event.xclient.window = (Window)hwnd;
    event.xclient.message_type = XInternAtom(display, "WM_PROTOCOLS", False);
    event.xclient.format = 32;
    event.xclient.data.l[0] = XInternAtom(display, "WM_DELETE_WINDOW", False);
    event.xclient.data.l[1] = CurrentTime;
    XSendEvent(display, (Window)hwnd, False, NoEventMask, &event);
    XCloseDisplay(display);
    return 0;
}
