/* Stand-in for Windows' user32.dll: a small native replacement over Xlib with the five functions that
   TelveZo calls, working on the X display. Mono loads it for DllImport("user32.dll") as libuser32.so. */
#include <stdint.h>
#include <string.h>
#include <X11/Xlib.h>

static Display *display(void)
{
    static Display *dpy;
    if (!dpy)
        dpy = XOpenDisplay(NULL);
    return dpy;
}

intptr_t GetDesktopWindow(void)
{
    Display *dpy = display();
    return dpy ? (intptr_t)DefaultRootWindow(dpy) : 0;
}

/* The top-level window (the root's child) that holds the input focus; under PointerRoot focus,
   the top-level window under the pointer. */
intptr_t GetForegroundWindow(void)
{
    Display *dpy = display();
    Window focus, root, parent, child, *children;
    unsigned int count, mask;
    int revert, x, y;
    if (!dpy)
        return 0;
    root = DefaultRootWindow(dpy);
    XGetInputFocus(dpy, &focus, &revert);
    if (focus == None)
        return 0;
    if (focus == PointerRoot || focus == root) {
        if (!XQueryPointer(dpy, root, &root, &child, &x, &y, &x, &y, &mask))
            return 0;
        return (intptr_t)child;
    }
    for (;;) {
        if (!XQueryTree(dpy, focus, &root, &parent, &children, &count))
            return 0;
        if (children)
            XFree(children);
        if (parent == root)
            return (intptr_t)focus;
        focus = parent;
    }
}

int GetWindowText(intptr_t hWnd, char *text, int count)
{
    Display *dpy = display();
    char *name = NULL;
    int length = 0;
    if (!dpy || !hWnd || count <= 0 || !XFetchName(dpy, (Window)hWnd, &name) || !name)
        return 0;
    length = strlen(name);
    if (length > count - 1)
        length = count - 1;
    memcpy(text, name, length);
    text[length] = '\0';
    XFree(name);
    return length;
}

int GetWindowTextLength(intptr_t hWnd)
{
    Display *dpy = display();
    char *name = NULL;
    int length;
    if (!dpy || !hWnd || !XFetchName(dpy, (Window)hWnd, &name) || !name)
        return 0;
    length = strlen(name);
    XFree(name);
    return length;
}

typedef struct { int32_t Left, Top, Right, Bottom; } RECT;

intptr_t GetWindowRect(intptr_t hWnd, RECT *rect)
{
    Display *dpy = display();
    XWindowAttributes attributes;
    Window child;
    int x, y;
    if (!dpy || !hWnd || !XGetWindowAttributes(dpy, (Window)hWnd, &attributes)
        || !XTranslateCoordinates(dpy, (Window)hWnd, attributes.root, 0, 0, &x, &y, &child))
        return 0;
    rect->Left = x;
    rect->Top = y;
    rect->Right = x + attributes.width;
    rect->Bottom = y + attributes.height;
    return 1;
}
