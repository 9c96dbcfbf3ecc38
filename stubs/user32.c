/* Stand-in for user32.dll's RegisterHotKey and UnregisterHotKey on X11. RegisterHotKey grabs
   the key with its modifiers on the root window of the display; a thread waits for the key and
   posts WM_HOTKEY (id in wParam) to the window, the way Mono's X11 driver takes posted
   messages: a ClientMessage of the atom _SWF_PostMessageAtom with hwnd, message, wParam and
   lParam. UnregisterHotKey ungrabs the key. */
#include <X11/Xlib.h>
#include <pthread.h>

#define MOD_ALT 1
#define MOD_CONTROL 2
#define MOD_SHIFT 4
#define WM_HOTKEY 0x312
#define MAX_KEYS 16

struct hotkey { long hwnd; int id, keycode, mods, vk; };
static struct hotkey keys[MAX_KEYS];
static Display *display;
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;

/* NumLock and CapsLock must not stop the key from matching. */
static const unsigned int extra_masks[] = { 0, LockMask, Mod2Mask, LockMask | Mod2Mask };

static unsigned int x_mask(int mods)
{
    return (mods & MOD_ALT ? Mod1Mask : 0) | (mods & MOD_CONTROL ? ControlMask : 0) | (mods & MOD_SHIFT ? ShiftMask : 0);
}

static void *wait_for_keys(void *unused)
{
    XEvent event;
    for (;;) {
        XNextEvent(display, &event);
        if (event.type != KeyPress) continue;
        pthread_mutex_lock(&lock);
        for (int i = 0; i < MAX_KEYS; i++) {
            struct hotkey *k = &keys[i];
            if (!k->hwnd || k->keycode != (int)event.xkey.keycode || x_mask(k->mods) != (event.xkey.state & (Mod1Mask | ControlMask | ShiftMask))) continue;
            XEvent message = { 0 };
            message.xclient.type = ClientMessage;
            message.xclient.window = k->hwnd;
            message.xclient.message_type = XInternAtom(display, "_SWF_PostMessageAtom", False);
            message.xclient.format = 32;
            message.xclient.data.l[0] = k->hwnd;
            message.xclient.data.l[1] = WM_HOTKEY;
            message.xclient.data.l[2] = k->id;
            message.xclient.data.l[3] = (k->vk << 16) | k->mods;
            XSendEvent(display, k->hwnd, False, 0, &message);
            XFlush(display);
        }
        pthread_mutex_unlock(&lock);
    }
    return 0;
}

static void grab(struct hotkey *k, int on)
{
    Window root = DefaultRootWindow(display);
    for (int m = 0; m < 4; m++) {
        if (on) XGrabKey(display, k->keycode, x_mask(k->mods) | extra_masks[m], root, True, GrabModeAsync, GrabModeAsync);
        else XUngrabKey(display, k->keycode, x_mask(k->mods) | extra_masks[m], root);
    }
    XFlush(display);
}

int RegisterHotKey(long hwnd, int id, int mods, int vk)
{
    int done = 0;
    pthread_mutex_lock(&lock);
    if (!display) {
        pthread_t thread;
        XInitThreads();
        display = XOpenDisplay(0);
        if (display) pthread_create(&thread, 0, wait_for_keys, 0);
    }
    for (int i = 0; display && i < MAX_KEYS && !done; i++) {
        if (keys[i].hwnd) continue;
        keys[i] = (struct hotkey){ hwnd, id, XKeysymToKeycode(display, vk | 0x20), mods, vk };
        grab(&keys[i], 1);
        done = 1;
    }
    pthread_mutex_unlock(&lock);
    return done;
}

int UnregisterHotKey(long hwnd, int id)
{
    int done = 0;
    pthread_mutex_lock(&lock);
    for (int i = 0; display && i < MAX_KEYS; i++) {
        if (keys[i].hwnd != hwnd || keys[i].id != id) continue;
        grab(&keys[i], 0);
        keys[i].hwnd = 0;
        done = 1;
    }
    pthread_mutex_unlock(&lock);
    return done;
}
