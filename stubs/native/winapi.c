/* Stand-in for the Win32 entries that the program declares and calls, for Mono on Linux:
 * kernel32 GetPrivateProfileStringA / WritePrivateProfileStringA (INI files, in this file) and
 * user32 SendMessageA / GetWindowRect / mouse_event (done on the X11 display the program runs on).
 * Mapped by src/app.config; built by native.targets. */
#include <ctype.h>
#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <X11/Xlib.h>
#include <X11/extensions/XTest.h>

/* ---- kernel32: profile (INI) files ---- */

/* Windows paths arrive with backslashes ("/dir/bin\USR.ini"). */
static char *unix_path(const char *p)
{
    char *s = strdup(p), *c;
    for (c = s; *c; c++)
        if (*c == '\\')
            *c = '/';
    return s;
}

/* Whole file as a NUL-terminated string, "" when it does not exist. */
static char *load(const char *file)
{
    char *path = unix_path(file), *buf;
    FILE *f = fopen(path, "rb");
    long n = 0;
    free(path);
    if (f && fseek(f, 0, SEEK_END) == 0)
        n = ftell(f);
    buf = calloc(1, n + 1);
    if (f) {
        rewind(f);
        n = fread(buf, 1, n, f);
        buf[n] = 0;
        fclose(f);
    }
    return buf;
}

/* The line starting at p, trimmed: *b.. *e (exclusive); returns the start of the next line. */
static const char *line(const char *p, const char **b, const char **e)
{
    const char *end = p + strcspn(p, "\n");
    while (p < end && isspace((unsigned char)*p))
        p++;
    *b = p;
    while (end > p && isspace((unsigned char)end[-1]))
        end--;
    *e = end;
    p += strcspn(p, "\n");
    return *p ? p + 1 : p;
}

/* Names compare without regard to ASCII case; other bytes (Chinese names) must match exactly. */
static int same(const char *b, const char *e, const char *name)
{
    size_t n = strlen(name);
    return (size_t)(e - b) == n && strncasecmp(b, name, n) == 0;
}

/* Finds [section] and, when key is given, key=value in it. Sets *sec to the start of the line
 * after the header, *secend to the start of the next header (or the end), *kl / *kle to the
 * key's line and the start of the line after it, *val / *vale to the trimmed value. */
static int find(const char *text, const char *section, const char *key, const char **sec,
                const char **secend, const char **kl, const char **kle, const char **val,
                const char **vale)
{
    const char *p = text, *b, *e, *next;
    *sec = NULL;
    *kl = NULL;
    while (*p) {
        next = line(p, &b, &e);
        if (b < e && *b == '[') {
            const char *nb = b + 1, *ne = memchr(b, ']', e - b);
            if (*sec) {
                *secend = p;
                return *kl != NULL;
            }
            if (ne) {
                while (nb < ne && isspace((unsigned char)*nb))
                    nb++;
                while (ne > nb && isspace((unsigned char)ne[-1]))
                    ne--;
                if (same(nb, ne, section))
                    *sec = next;
            }
        } else if (*sec && key && !*kl) {
            const char *eq = memchr(b, '=', e - b);
            if (eq) {
                const char *ke = eq;
                while (ke > b && isspace((unsigned char)ke[-1]))
                    ke--;
                if (same(b, ke, key)) {
                    *kl = p;
                    *kle = next;
                    for (eq++; eq < e && isspace((unsigned char)*eq); eq++)
                        ;
                    *val = eq;
                    *vale = e;
                }
            }
        }
        p = next;
    }
    *secend = p;
    return *kl != NULL;
}

/* Mono passes each ByVal String of a VB Declare as UTF-8 and afterwards copies it back into the
 * caller's variable from its first n bytes, n being its length in UTF-16 units (VBByRefStr).
 * Chinese text is longer than that in UTF-8, the copy would end inside a character, and Mono
 * would throw. So, once used, such an argument is cut to the characters that fit in n bytes and
 * padded with spaces; only the caller's copy of the string changes. */
static void fit_for_mono(const char *arg)
{
    char *s = (char *)arg;
    size_t n = 0, i, cut;
    if (!s)
        return;
    for (i = 0; s[i]; i++)
        if (((unsigned char)s[i] & 0xC0) != 0x80)
            n += (unsigned char)s[i] >= 0xF0 ? 2 : 1;
    if (i <= n)
        return;
    for (cut = n; cut > 0 && ((unsigned char)s[cut] & 0xC0) == 0x80; cut--)
        ;
    memset(s + cut, ' ', n - cut);
}

/* Copies the value of key in section, or def when there is none, into buf (size bytes with the
 * NUL); returns the number of bytes copied. Longer values are cut, as Windows does, but at a
 * character boundary, since Mono passes strings as UTF-8. */
static long get_profile(const char *section, const char *key, const char *def, char *buf,
                        int size, const char *file)
{
    char *text;
    const char *sec, *secend, *kl, *kle, *v, *ve;
    size_t n;
    if (!buf || size <= 0)
        return 0;
    text = load(file);
    if (section && key && find(text, section, key, &sec, &secend, &kl, &kle, &v, &ve)) {
        n = ve - v;
    } else {
        v = def ? def : "";
        n = strlen(v);
        while (n > 0 && v[n - 1] == ' ')
            n--;
    }
    if (n > (size_t)size - 1) {
        n = size - 1;
        while (n > 0 && ((unsigned char)v[n] & 0xC0) == 0x80)
            n--;
    }
    memmove(buf, v, n);
    buf[n] = 0;
    free(text);
    return (long)n;
}

/* Sets key=value in section, adding the section and the key when missing and creating the file.
 * A NULL value removes the key; a NULL key removes the section. Returns 1, or 0 on failure. */
static long write_profile(const char *section, const char *key, const char *value,
                          const char *file)
{
    char *text, *path;
    const char *sec, *secend, *kl, *kle, *v, *ve, *cut, *resume, *b, *e, *p;
    FILE *f;
    int ok;
    if (!section || !file)
        return 0;
    text = load(file);
    find(text, section, key, &sec, &secend, &kl, &kle, &v, &ve);
    if (!sec) {
        if (!key || !value) {
            free(text);
            return 1;
        }
        cut = resume = text + strlen(text);
    } else if (!key) {
        for (cut = sec - 1; cut > text && cut[-1] != '\n'; cut--)
            ;
        resume = secend;
    } else if (kl) {
        cut = kl;
        resume = kle;
    } else {
        if (!value) {
            free(text);
            return 1;
        }
        /* after the section's last non-blank line */
        for (cut = p = sec; p < secend;) {
            p = line(p, &b, &e);
            if (b < e)
                cut = p;
        }
        resume = cut;
    }
    path = unix_path(file);
    f = fopen(path, "wb");
    free(path);
    if (!f) {
        free(text);
        return 0;
    }
    fwrite(text, 1, cut - text, f);
    if (cut > text && cut[-1] != '\n')
        fputs("\r\n", f);
    if (key && value) {
        if (!sec)
            fprintf(f, "[%s]\r\n", section);
        fprintf(f, "%s=%s\r\n", key, value);
    }
    fputs(resume, f);
    ok = fclose(f) == 0;
    free(text);
    return ok;
}

long GetPrivateProfileStringA(const char *section, const char *key, const char *def, char *buf,
                              int size, const char *file)
{
    long n = get_profile(section, key, def, buf, size, file);
    fit_for_mono(section);
    fit_for_mono(key);
    fit_for_mono(def);
    fit_for_mono(file);
    return n;
}

long WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                                const char *file)
{
    long ok = write_profile(section, key, value, file);
    fit_for_mono(section);
    fit_for_mono(key);
    fit_for_mono(value);
    fit_for_mono(file);
    return ok;
}

/* ---- user32: the program's own X11 display, through a connection of this library ---- */

#define MOUSEEVENTF_MOVE 0x0001
#define MOUSEEVENTF_LEFTDOWN 0x0002
#define MOUSEEVENTF_LEFTUP 0x0004

static pthread_mutex_t x_lock = PTHREAD_MUTEX_INITIALIZER;
static Display *dpy;
static int (*prev_handler)(Display *, XErrorEvent *);
static int x_failed;

/* Errors on this connection (a window already destroyed) are noted instead of ending the
 * process; errors on Mono's own connection go to Mono's handler. */
static int on_error(Display *d, XErrorEvent *ev)
{
    if (d == dpy) {
        x_failed = 1;
        return 0;
    }
    return prev_handler ? prev_handler(d, ev) : 0;
}

static Display *x_begin(void)
{
    pthread_mutex_lock(&x_lock);
    if (!dpy)
        dpy = XOpenDisplay(NULL);
    if (!dpy) {
        pthread_mutex_unlock(&x_lock);
        return NULL;
    }
    x_failed = 0;
    prev_handler = XSetErrorHandler(on_error);
    return dpy;
}

static int x_end(void)
{
    int ok;
    XSync(dpy, False);
    XSetErrorHandler(prev_handler);
    ok = !x_failed;
    pthread_mutex_unlock(&x_lock);
    return ok;
}

/* Mono's WinForms reads a ClientMessage of type _SWF_PostMessageAtom carrying hwnd, msg, wParam
 * and lParam as a message for that control and hands it to its WndProc. The message is queued
 * for the window's thread, so unlike Windows this returns before the window has handled it. */
long SendMessageA(int hwnd, int msg, int wparam, intptr_t lparam)
{
    XEvent ev;
    if (hwnd == 0 || !x_begin())
        return 0;
    memset(&ev, 0, sizeof ev);
    ev.xclient.type = ClientMessage;
    ev.xclient.window = (Window)(unsigned int)hwnd;
    ev.xclient.message_type = XInternAtom(dpy, "_SWF_PostMessageAtom", False);
    ev.xclient.format = 32;
    ev.xclient.data.l[0] = (unsigned int)hwnd;
    ev.xclient.data.l[1] = msg;
    ev.xclient.data.l[2] = wparam;
    ev.xclient.data.l[3] = lparam;
    XSendEvent(dpy, ev.xclient.window, False, NoEventMask, &ev);
    x_end();
    return 0;
}

/* Fills rect with the window's screen rectangle as left, top, right, bottom. In Mono's X11
 * driver a Control.Handle is the control's client window; its parent covers the control's whole
 * bounds, border included, which is what Windows reports (for a form: without the window
 * manager's frame). */
int GetWindowRect(intptr_t hwnd, int32_t *rect)
{
    XWindowAttributes a;
    Window w = (Window)hwnd, root, parent, *children = NULL, child;
    unsigned int n;
    int x = 0, y = 0, ok;
    if (!x_begin())
        return 0;
    if (XQueryTree(dpy, w, &root, &parent, &children, &n) && parent != root)
        w = parent;
    if (children)
        XFree(children);
    ok = XGetWindowAttributes(dpy, w, &a) &&
         XTranslateCoordinates(dpy, w, a.root, 0, 0, &x, &y, &child);
    if (x_end() && ok) {
        rect[0] = x;
        rect[1] = y;
        rect[2] = x + a.width;
        rect[3] = y + a.height;
        return 1;
    }
    return 0;
}

/* A relative move, then a left press or release, at the pointer, through XTEST. */
void mouse_event(int64_t flags, int64_t dx, int64_t dy, int64_t data, int64_t extra)
{
    (void)data;
    (void)extra;
    if (!x_begin())
        return;
    if (flags & MOUSEEVENTF_MOVE)
        XTestFakeRelativeMotionEvent(dpy, (int)dx, (int)dy, CurrentTime);
    if (flags & MOUSEEVENTF_LEFTDOWN)
        XTestFakeButtonEvent(dpy, 1, True, CurrentTime);
    if (flags & MOUSEEVENTF_LEFTUP)
        XTestFakeButtonEvent(dpy, 1, False, CurrentTime);
    x_end();
}
