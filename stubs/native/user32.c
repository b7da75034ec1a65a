/* Stand-in of user32's FindWindow for this machine, where there is no Windows: finds a top-level
 * X window on the current display by its WM_CLASS class and, when one is given, its name. */
#include <string.h>
#include <X11/Xlib.h>
#include <X11/Xutil.h>

static int ignore_error(Display *display, XErrorEvent *error)
{
    (void)display;
    (void)error;
    return 0;
}

void *FindWindow(const char *class_name, const char *window_name)
{
    Display *display = XOpenDisplay(NULL);
    Window found = 0, root, parent, *children = NULL;
    unsigned int count = 0;
    if (display == NULL)
        return NULL;
    /* A window may go away while it is looked at: that is no error here. */
    int (*previous)(Display *, XErrorEvent *) = XSetErrorHandler(ignore_error);
    if (XQueryTree(display, DefaultRootWindow(display), &root, &parent, &children, &count)) {
        for (unsigned int i = 0; i < count && !found; i++) {
            XClassHint hint = {NULL, NULL};
            char *name = NULL;
            if (!XGetClassHint(display, children[i], &hint))
                continue;
            if (class_name != NULL && hint.res_class != NULL && strcmp(hint.res_class, class_name) == 0
                && (window_name == NULL || (XFetchName(display, children[i], &name) && strcmp(name, window_name) == 0)))
                found = children[i];
            if (name != NULL)
                XFree(name);
            XFree(hint.res_name);
            XFree(hint.res_class);
        }
        if (children != NULL)
            XFree(children);
    }
    XSync(display, False);
    XSetErrorHandler(previous);
    XCloseDisplay(display);
    return (void *)found;
}
