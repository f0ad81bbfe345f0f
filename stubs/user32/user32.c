/*
 * user32.c: a stand-in for the few members of Windows' user32.dll that garvotro calls
 * (GetForegroundWindow, GetWindowTextLengthA, GetWindowText, GetClassName, PostMessage),
 * written over Xlib so that the program can run under Mono on X11. It is not user32.
 * Built into libuser32.so beside garvotro.exe, where Mono finds it for "user32" and "user32.dll".
 */
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <X11/Xatom.h>
#include <X11/extensions/XRes.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

#define WM_CLOSE 0x10

static Display *display(void)
{
    static Display *dpy;
    if (!dpy)
        dpy = XOpenDisplay(NULL);
    return dpy;
}

static unsigned long property(Display *dpy, Window w, const char *name, Atom type, unsigned char **data)
{
    Atom actual;
    int format;
    unsigned long count, rest;
    *data = NULL;
    if (XGetWindowProperty(dpy, w, XInternAtom(dpy, name, False), 0, 1024, False, type,
                           &actual, &format, &count, &rest, data) != Success || !*data)
        return 0;
    return count;
}

/* The window that is a child of the root and holds w. */
static Window toplevel(Display *dpy, Window w)
{
    Window root, parent, *children;
    unsigned int n;
    while (w && XQueryTree(dpy, w, &root, &parent, &children, &n)) {
        if (children)
            XFree(children);
        if (parent == root)
            return w;
        w = parent;
    }
    return 0;
}

/* The process that made w, as the X server's X-Resource extension tells it; -1 if unknown. */
static pid_t pid_of(Display *dpy, Window w)
{
    XResClientIdSpec spec = {w, XRES_CLIENT_ID_PID_MASK};
    XResClientIdValue *ids;
    long count, i;
    pid_t pid = -1;
    if (XResQueryClientIds(dpy, 1, &spec, &count, &ids) != Success)
        return -1;
    for (i = 0; i < count; i++)
        if (XResGetClientIdType(&ids[i]) == XRES_CLIENT_ID_PID)
            pid = XResGetClientPid(&ids[i]);
    XResClientIdsDestroy(count, ids);
    return pid;
}

int GetForegroundWindow(void)
{
    Display *dpy = display();
    Window w = 0, root, parent, *children;
    unsigned int n;
    int revert;
    unsigned char *data;
    if (!dpy)
        return 0;
    if (property(dpy, DefaultRootWindow(dpy), "_NET_ACTIVE_WINDOW", XA_WINDOW, &data)) {
        w = *(Window *)data;
        XFree(data);
    }
    if (!w) {
        XGetInputFocus(dpy, &w, &revert);
        if (w == PointerRoot || w == DefaultRootWindow(dpy))
            return 0;
        w = toplevel(dpy, w);
    }
    /* A window of this process: the number its Form.Handle holds, the top-level window's child. */
    if (w && pid_of(dpy, w) == getpid() && XQueryTree(dpy, w, &root, &parent, &children, &n) && children) {
        if (n > 0)
            w = children[0];
        XFree(children);
    }
    return (int)w;
}

/* The top-level window's title in UTF-8, or NULL; free it with free(). */
static char *title(Display *dpy, Window w)
{
    unsigned char *data;
    XTextProperty name;
    char **list, *text = NULL;
    int count;
    w = toplevel(dpy, w);
    if (w && property(dpy, w, "_NET_WM_NAME", XInternAtom(dpy, "UTF8_STRING", False), &data)) {
        text = strdup((char *)data);
        XFree(data);
    } else if (w && XGetWMName(dpy, w, &name)) {
        if (Xutf8TextPropertyToTextList(dpy, &name, &list, &count) >= Success && count > 0) {
            text = strdup(list[0]);
            XFreeStringList(list);
        }
        XFree(name.value);
    }
    return text;
}

static int copy(const char *text, char *buffer, int size)
{
    int n = text ? (int)strlen(text) : 0;
    if (size <= 0)
        return 0;
    if (n >= size)
        n = size - 1;
    memcpy(buffer, text ? text : "", n);
    buffer[n] = 0;
    return n;
}

int GetWindowTextLengthA(Window w)
{
    Display *dpy = display();
    char *text = dpy ? title(dpy, w) : NULL;
    int n = text ? (int)strlen(text) : 0;
    free(text);
    return n;
}

int GetWindowText(Window w, char *buffer, int size)
{
    Display *dpy = display();
    char *text = dpy ? title(dpy, w) : NULL;
    int n = copy(text, buffer, size);
    free(text);
    return n;
}

int GetClassName(Window w, char *buffer, int size)
{
    Display *dpy = display();
    XClassHint hint = {NULL, NULL};
    int n;
    w = dpy ? toplevel(dpy, w) : 0;
    if (!w || !XGetClassHint(dpy, w, &hint))
        return copy(NULL, buffer, size);
    n = copy(hint.res_class, buffer, size);
    XFree(hint.res_name);
    XFree(hint.res_class);
    return n;
}

int PostMessage(Window w, int message, void *wparam, void *lparam)
{
    Display *dpy = display();
    Atom delete_window, *protocols;
    int count, i, polite = 0;
    XEvent event;
    (void)wparam;
    (void)lparam;
    w = dpy ? toplevel(dpy, w) : 0;
    if (!w || message != WM_CLOSE)
        return 0;
    delete_window = XInternAtom(dpy, "WM_DELETE_WINDOW", False);
    if (XGetWMProtocols(dpy, w, &protocols, &count)) {
        for (i = 0; i < count; i++)
            polite |= protocols[i] == delete_window;
        XFree(protocols);
    }
    if (polite) {
        memset(&event, 0, sizeof event);
        event.xclient.type = ClientMessage;
        event.xclient.window = w;
        event.xclient.message_type = XInternAtom(dpy, "WM_PROTOCOLS", False);
        event.xclient.format = 32;
        event.xclient.data.l[0] = delete_window;
        event.xclient.data.l[1] = CurrentTime;
        XSendEvent(dpy, w, False, NoEventMask, &event);
    } else {
        XKillClient(dpy, w);
    }
    XFlush(dpy);
    return 1;
}
