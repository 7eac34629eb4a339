/*
 * Stand-in for mcHID.dll, the HID DLL of the VSWR meter board, and for the board itself.
 * It is not the real DLL: written from this project's callers (src/HIDDLLInterface.vb), it
 * lets the program run under Mono on Linux, which loads it for Lib "mcHID.dll".
 *
 * Notifications are posted to the form's X11 window as Mono's "_SWF_PostMessageAtom" client
 * messages, message WM_APP + 200, event in wParam and device handle in lParam.
 * The board is plugged while the file named by VSWR_BOARD exists; the file holds the
 * detector's input level in millivolts.
 */
#include <X11/Xlib.h>
#include <math.h>
#include <pthread.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

#define WM_HID_EVENT (0x8000 + 200)
#define NOTIFY_PLUGGED 1
#define NOTIFY_UNPLUGGED 2
#define NOTIFY_CHANGED 3
#define NOTIFY_READ 4
#define BOARD 1
#define VENDOR_ID 0x1235
#define PRODUCT_ID 2
#define REPORT 65
#define QUEUE 8

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static pthread_t watcher;
static Display *display;
static Window host;
static Atom post_atom;
static volatile int running;
static int plugged, read_notify;
static unsigned char replies[QUEUE][REPORT]; /* input reports not read yet, oldest first */
static int queued;
static int gain_block, wiper, vref;

/* Posts one notification to the host window; the caller holds the lock. */
static void post(long event, long handle)
{
    XEvent ev;

    memset(&ev, 0, sizeof ev);
    ev.xclient.type = ClientMessage;
    ev.xclient.window = host;
    ev.xclient.message_type = post_atom;
    ev.xclient.format = 32;
    ev.xclient.data.l[0] = (long)host;
    ev.xclient.data.l[1] = WM_HID_EVENT;
    ev.xclient.data.l[2] = event;
    ev.xclient.data.l[3] = handle;
    XSendEvent(display, host, False, NoEventMask, &ev);
    XFlush(display);
}

static int board_present(void)
{
    const char *path = getenv("VSWR_BOARD");

    return path != NULL && access(path, F_OK) == 0;
}

/* The detector's input level in mV: the board file's number, 0 when it holds none. */
static double board_level(void)
{
    const char *path = getenv("VSWR_BOARD");
    FILE *f = path ? fopen(path, "r") : NULL;
    double level = 0;

    if (f != NULL) {
        if (fscanf(f, "%lf", &level) != 1)
            level = 0;
        fclose(f);
    }
    return level;
}

static double gain_db(void)
{
    return 10.0 * gain_block + 20.0 * log10(256.0 / (wiper + 1));
}

static int digits(const unsigned char *p, int n)
{
    int value = 0;

    while (n-- > 0)
        value = value * 10 + (*p++ - '0');
    return value;
}

static void *watch(void *unused)
{
    (void)unused;
    while (running) {
        pthread_mutex_lock(&lock);
        if (running && board_present() != plugged) {
            plugged = !plugged;
            post(plugged ? NOTIFY_PLUGGED : NOTIFY_UNPLUGGED, BOARD);
            post(NOTIFY_CHANGED, 0);
        }
        pthread_mutex_unlock(&lock);
        usleep(250000);
    }
    return NULL;
}

int hidConnect(int window)
{
    Display *d = XOpenDisplay(NULL);

    if (d == NULL)
        return 0;
    pthread_mutex_lock(&lock);
    display = d;
    host = (Window)(unsigned int)window;
    post_atom = XInternAtom(display, "_SWF_PostMessageAtom", False);
    plugged = read_notify = queued = 0;
    gain_block = 0;
    wiper = 255;
    vref = 1000;
    running = 1;
    pthread_mutex_unlock(&lock);
    return pthread_create(&watcher, NULL, watch, NULL) == 0;
}

int hidDisconnect(void)
{
    if (!running)
        return 0;
    running = 0;
    pthread_join(watcher, NULL);
    pthread_mutex_lock(&lock);
    plugged = 0;
    XCloseDisplay(display);
    display = NULL;
    pthread_mutex_unlock(&lock);
    return 1;
}

int hidGetHandle(int vendor_id, int product_id)
{
    return plugged && vendor_id == VENDOR_ID && product_id == PRODUCT_ID ? BOARD : 0;
}

int hidGetVendorID(int handle)
{
    return handle == BOARD ? VENDOR_ID : 0;
}

int hidGetProductID(int handle)
{
    return handle == BOARD ? PRODUCT_ID : 0;
}

void hidSetReadNotify(int handle, int value)
{
    if (handle == BOARD)
        read_notify = value;
}

/* Copies the oldest reply not read yet; each posted read notification stands for one. */
int hidRead(int handle, unsigned char *data)
{
    int ok;

    pthread_mutex_lock(&lock);
    ok = handle == BOARD && queued > 0;
    if (ok) {
        memcpy(data, replies[0], REPORT);
        memmove(replies[0], replies[1], --queued * REPORT);
    }
    pthread_mutex_unlock(&lock);
    return ok;
}

/* Queues one reply of the board, dropping the oldest when the queue is full. */
static void reply(const char *frame)
{
    if (queued == QUEUE)
        memmove(replies[0], replies[1], --queued * REPORT);
    memset(replies[queued], 0, REPORT);
    snprintf((char *)replies[queued] + 1, REPORT - 1, "%s", frame);
    queued++;
    if (read_notify)
        post(NOTIFY_READ, BOARD);
}

/* The board: takes one frame, from data[1], and answers "~p!" and "~s!". */
int hidWriteEx(int vendor_id, int product_id, unsigned char *data)
{
    const unsigned char *f = data + 1;
    char frame[REPORT];
    double level, need;

    pthread_mutex_lock(&lock);
    if (!hidGetHandle(vendor_id, product_id)) {
        pthread_mutex_unlock(&lock);
        return 0;
    }
    level = board_level();
    if (f[0] == '~' && f[1] == 'p' && f[2] == '!') {
        snprintf(frame, sizeof frame, "~v%04d!", (int)fmin(round(level * pow(10.0, gain_db() / 20.0)), 5000));
        reply(frame);
    } else if (f[0] == '~' && f[1] == 'r' && f[6] == '!') {
        vref = digits(f + 2, 4);
    } else if (f[0] == '~' && f[1] == 'g' && f[3] == '!') {
        gain_block = f[2] >= 'a' && f[2] <= 'd' ? f[2] - 'a' + 1 : 0;
    } else if (f[0] == '~' && f[1] == 'm' && f[5] == '!') {
        wiper = digits(f + 2, 3);
    } else if (f[0] == '~' && f[1] == 's' && f[2] == '!') {
        need = level > 0 ? 20.0 * log10(vref / level) : 40.0 + 20.0 * log10(256.0);
        gain_block = (int)fmax(0, fmin(4, floor(need / 10.0)));
        wiper = (int)fmax(0, fmin(255, round(256.0 / pow(10.0, (need - 10.0 * gain_block) / 20.0)) - 1));
        snprintf(frame, sizeof frame, "~w%d%03d!", gain_block, wiper);
        reply(frame);
    }
    pthread_mutex_unlock(&lock);
    return 1;
}
