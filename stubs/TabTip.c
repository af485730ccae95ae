/* Stand-in for the Windows touch keyboard TabTip.exe (a host program): an untitled X11 window of
   class IPTip_Main_Window that ends when it is asked to close. */
#include <X11/Xlib.h>
#include <X11/Xutil.h>

int main(void)
{
    Display *display = XOpenDisplay(NULL);
    if (display == NULL)
        return 1;
    Window window = XCreateSimpleWindow(display, DefaultRootWindow(display), 0, 0, 400, 150, 1,
                                        BlackPixel(display, 0), WhitePixel(display, 0));
    XClassHint hint = { "TabTip", "IPTip_Main_Window" };
    XSetClassHint(display, window, &hint);
    Atom delete_window = XInternAtom(display, "WM_DELETE_WINDOW", False);
    XSetWMProtocols(display, window, &delete_window, 1);
    XMapWindow(display, window);
    for (;;) {
        XEvent event;
        XNextEvent(display, &event);
        if (event.type == ClientMessage && (Atom)event.xclient.data.l[0] == delete_window)
            break;
    }
    XCloseDisplay(display);
    return 0;
}
