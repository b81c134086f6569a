/* Stands in for user32.dll: SetForegroundWindow, SendMessage, FindWindow, SetCursorPos and
   GetKeyState as the program declares them, acting on the X display ($DISPLAY) where Mono's
   Windows Forms draws. A window handle from Mono (Control.Handle) is its X window. */
#include <string.h>
#include <strings.h>
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <X11/keysym.h>

static Display *dpy;
static int failed;

static Display *display(void)
{
    if (!dpy)
        dpy = XOpenDisplay(NULL);
    return dpy;
}

static int on_error(Display *d, XErrorEvent *e)
{
    (void)d, (void)e;
    failed = 1;
    return 0;
}

/* Raises the window's top-level X window and gives it the keyboard focus. TRUE when done. */
int SetForegroundWindow(Window w)
{
    Window root, parent, *kids;
    unsigned n;
    XWindowAttributes a;
    int (*old)(Display *, XErrorEvent *), done = 0;

    if (!display())
        return 0;
    old = XSetErrorHandler(on_error);
    failed = 0;
    while (XQueryTree(dpy, w, &root, &parent, &kids, &n)) {
        if (kids)
            XFree(kids);
        if (parent == root)
            break;
        w = parent;
    }
    if (!failed && XGetWindowAttributes(dpy, w, &a) && a.map_state == IsViewable) {
        XRaiseWindow(dpy, w);
        XSetInputFocus(dpy, w, RevertToParent, CurrentTime);
        done = 1;
    }
    XSync(dpy, False);
    XSetErrorHandler(old);
    return done && !failed;
}

/* Messages go to Mono's own queue, not through here: the one the program sends, WM_SETCURSOR
   to its active form, is already acted on by Application.UseWaitCursor. Returns 0. */
void *SendMessage(void *hwnd, int msg, void *wparam, void *lparam)
{
    (void)hwnd, (void)msg, (void)wparam, (void)lparam;
    return 0;
}

/* The first top-level X window whose title (WM_NAME) and class (WM_CLASS) match, case
   ignored; a null argument matches any. 0 when none matches. */
void *FindWindow(const char *class_name, const char *title)
{
    Window root, parent, *kids, found = 0;
    unsigned n, i;
    char *name;
    XClassHint h;
    int ok;

    if (!display() || !XQueryTree(dpy, DefaultRootWindow(dpy), &root, &parent, &kids, &n))
        return 0;
    for (i = 0; i < n && !found; i++) {
        ok = 1;
        if (title) {
            name = NULL;
            ok = XFetchName(dpy, kids[i], &name) && !strcasecmp(name, title);
            if (name)
                XFree(name);
        }
        if (ok && class_name) {
            h.res_name = h.res_class = NULL;
            ok = XGetClassHint(dpy, kids[i], &h) && !strcasecmp(h.res_class, class_name);
            if (h.res_name)
                XFree(h.res_name);
            if (h.res_class)
                XFree(h.res_class);
        }
        if (ok)
            found = kids[i];
    }
    if (kids)
        XFree(kids);
    return (void *)found;
}

/* Start.vb passes a System.Drawing.Point by value and takes a Long back. */
typedef struct { int x, y; } POINT;

long SetCursorPos(POINT p)
{
    if (!display())
        return 0;
    XWarpPointer(dpy, None, DefaultRootWindow(dpy), 0, 0, 0, 0, p.x, p.y);
    XFlush(dpy);
    return 1;
}

/* The program asks for VK_SHIFT only: its state read from the keyboard (either Shift key).
   Down is a SHORT with the high bit set (-128), returned sign-extended so that a Short or an
   Integer declaration both see it negative; up is 0. Other keys read as up. */
int GetKeyState(int key)
{
    char keys[32];
    KeyCode l, r;

    if (key != 0x10 || !display())
        return 0;
    XQueryKeymap(dpy, keys);
    l = XKeysymToKeycode(dpy, XK_Shift_L);
    r = XKeysymToKeycode(dpy, XK_Shift_R);
    return (l && keys[l / 8] & (1 << l % 8)) || (r && keys[r / 8] & (1 << r % 8)) ? -128 : 0;
}
