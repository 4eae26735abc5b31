/* Stand-in for user32: FindWindowA finds a top-level X11 window by its WM_CLASS class. */
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <string.h>

int FindWindowA(const char *cls, const char *title)
{
	Display *d = XOpenDisplay(NULL);
	Window root, parent, *kids = NULL;
	unsigned int n = 0, i;
	XClassHint hint;
	int found = 0;
	if (!d)
		return 0;
	XQueryTree(d, DefaultRootWindow(d), &root, &parent, &kids, &n);
	for (i = 0; i < n && !found; i++)
		if (XGetClassHint(d, kids[i], &hint)) {
			found = strcmp(hint.res_class, cls) ? 0 : (int)kids[i];
			XFree(hint.res_name);
			XFree(hint.res_class);
		}
	XFree(kids);
	XCloseDisplay(d);
	return found;
}
