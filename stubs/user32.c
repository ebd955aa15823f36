/* Stand-in for Windows' user32 on X11: the functions the project declares with Lib "user32",
 * working on X windows (a window handle is an X window id). Built to libuser32.so by the build. */
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <string.h>

typedef struct { int left, top, right, bottom; } RECT;

static Display *display(void) {
    static Display *d;
    if (!d) d = XOpenDisplay(NULL);
    return d;
}

static Window find(Window w, const char *cls, const char *title) {
    Window root, parent, *children, found = 0;
    unsigned int n;
    char *name = NULL;
    XClassHint hint = {0};
    if (XFetchName(display(), w, &name) && name && strcmp(name, title) == 0) {
        found = w;
        if (cls && *cls && XGetClassHint(display(), w, &hint))
            found = strcmp(hint.res_class, cls) == 0 ? w : 0;
    }
    if (name) XFree(name);
    if (!found && XQueryTree(display(), w, &root, &parent, &children, &n)) {
        for (unsigned int i = 0; i < n && !found; i++) found = find(children[i], cls, title);
        if (children) XFree(children);
    }
    return found;
}

/* An empty class name matches any class. */
int FindWindow(const char *cls, const char *title) {
    if (!display() || !title) return 0;
    return (int)find(DefaultRootWindow(display()), cls, title);
}

int IsIconic(int hwnd) {
    XWindowAttributes a;
    return XGetWindowAttributes(display(), hwnd, &a) && a.map_state != IsViewable;
}

int ShowWindow(int hwnd, int cmd) {
    XMapRaised(display(), hwnd);
    XFlush(display());
    return 1;
}

int SetForegroundWindow(int hwnd) {
    XRaiseWindow(display(), hwnd);
    XSetInputFocus(display(), hwnd, RevertToParent, CurrentTime);
    XSync(display(), False);
    return 1;
}

int GetWindowRect(int hwnd, RECT *rect) {
    XWindowAttributes a;
    Window child;
    if (!XGetWindowAttributes(display(), hwnd, &a)) return 0;
    XTranslateCoordinates(display(), hwnd, DefaultRootWindow(display()), 0, 0, &rect->left, &rect->top, &child);
    rect->right = rect->left + a.width;
    rect->bottom = rect->top + a.height;
    return 1;
}
