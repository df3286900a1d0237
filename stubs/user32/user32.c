/*
 * user32: a plain stand-in for the five Windows user32 calls of SeldaNor's screen capture
 * (frmApplicationCapture), over X11, so that Mono finds "user32" as libuser32.so on Linux.
 * It is not Windows: a window handle is the X window of a WinForms control under Mono, and each
 * call works on that window's top-level X window.
 *
 *   gcc -shared -fPIC -o libuser32.so user32.c -lX11 -lXtst
 */
#include <stdint.h>
#include <X11/Xlib.h>
#include <X11/extensions/XTest.h>

typedef struct { int32_t left, top, right, bottom; } RECT;

#define MOUSEEVENTF_LEFTDOWN 0x2
#define MOUSEEVENTF_LEFTUP   0x4

static Display *display (void)
{
	static Display *dpy;
	if (!dpy)
		dpy = XOpenDisplay (NULL);
	return dpy;
}

/* The child of the root window that holds w. */
static Window toplevel (Display *dpy, Window w)
{
	Window root, parent, *children;
	unsigned int count;
	while (XQueryTree (dpy, w, &root, &parent, &children, &count)) {
		if (children)
			XFree (children);
		if (parent == root || parent == None)
			return w;
		w = parent;
	}
	return w;
}

/* Moves and resizes the window; a zero size hides it, a later size shows it again on top. */
int SetWindowPos (intptr_t hwnd, intptr_t after, int x, int y, int cx, int cy, int flags)
{
	Display *dpy = display ();
	Window top = toplevel (dpy, (Window) hwnd);
	if (cx == 0 || cy == 0) {
		XUnmapWindow (dpy, top);
	} else {
		XMoveResizeWindow (dpy, top, x, y, cx, cy);
		XMapRaised (dpy, top);
	}
	XSync (dpy, False);
	return 1;
}

/* The top-level window with the input focus; with the focus on the root or none, the one under the pointer. */
intptr_t GetForegroundWindow (void)
{
	Display *dpy = display ();
	Window focus, root = DefaultRootWindow (dpy), child = None, ignored;
	int revert, rx, ry, wx, wy;
	unsigned int mask;
	XGetInputFocus (dpy, &focus, &revert);
	if (focus != None && focus != PointerRoot && focus != root)
		return (intptr_t) toplevel (dpy, focus);
	XQueryPointer (dpy, root, &ignored, &child, &rx, &ry, &wx, &wy, &mask);
	return (intptr_t) child;
}

int SetForegroundWindow (intptr_t hwnd)
{
	Display *dpy = display ();
	Window top = toplevel (dpy, (Window) hwnd);
	XRaiseWindow (dpy, top);
	XSetInputFocus (dpy, top, RevertToPointerRoot, CurrentTime);
	XSync (dpy, False);
	return 1;
}

/* The top-level window's rectangle in screen coordinates. */
int GetWindowRect (intptr_t hwnd, RECT *rect)
{
	Display *dpy = display ();
	Window top = toplevel (dpy, (Window) hwnd), child;
	XWindowAttributes attributes;
	int x, y;
	if (!XGetWindowAttributes (dpy, top, &attributes))
		return 0;
	XTranslateCoordinates (dpy, top, DefaultRootWindow (dpy), 0, 0, &x, &y, &child);
	rect->left = x;
	rect->top = y;
	rect->right = x + attributes.width;
	rect->bottom = y + attributes.height;
	return 1;
}

/* Presses and releases the left button at the pointer, as the two flags ask. */
void mouse_event (int flags, int dx, int dy, int buttons, int extra)
{
	Display *dpy = display ();
	if (flags & MOUSEEVENTF_LEFTDOWN)
		XTestFakeButtonEvent (dpy, 1, True, CurrentTime);
	if (flags & MOUSEEVENTF_LEFTUP)
		XTestFakeButtonEvent (dpy, 1, False, CurrentTime);
	XSync (dpy, False);
}
