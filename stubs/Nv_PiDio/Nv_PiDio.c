/*
 * Stand-in for Nv_PiDio.dll, the Windows driver of the PD5000P digital I/O boards (PD5006P,
 * PD5106P, PD5206P, PD5306P). The boards and their driver are not on this machine, so this
 * small library plays a board for the sample programs: built as libNv_PiDio.so, Mono loads it
 * for "Nv_PiDio.dll".
 *
 * The pins: for each open board, in the folder $NV_PIDIO_DIR (default $TMPDIR or /tmp),
 * <model>-<switch>.in holds the input levels it reads and <model>-<switch>.out the output pins it
 * writes whenever they change; each is eight two-digit hex bytes, port 0 first, separated by
 * spaces ("01 00 00 00 02 00 00 00"). A missing .in file means all inputs low.
 *
 * Timers run on the clock; a thread of its own samples the .in files every 2 ms (input change)
 * and delivers interrupts: a call of the Dio_SetEventFunc function, or window message 0x500
 * posted through Mono's own System.Windows.Forms.XplatUI.PostMessage for Dio_SetEventMsg.
 */
#include <dlfcn.h>
#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>
#include <unistd.h>

#define ERR_ALREADY_OPEN 0x200
#define ERR_OPEN_BOARD 0x201
#define ERR_PARAM 0x300
#define WM_INTRPT 0x500
#define MODELS 4
#define SWITCHES 16

typedef void (*EventFunc)(int param);

typedef struct {
    uint32_t value, unit; /* unit 0 us, 1 ms */
    int running, cyclic;
    double start_us;
} Timer;

typedef struct {
    int open, model, sw;
    uint8_t out[8];   /* output pins */
    uint8_t wrote[8]; /* written values, waiting for simultaneous output while it is enabled */
    uint8_t iodir[8], logic[8], tmode[8], tdir[8], trans[8], level[8];
    int sml_cmd, sml_timer, instb, otstb, filter, ftime[3];
    Timer timer[4];
    uint32_t intrpt_mode, cause;
    int notify_due;
    int hwnd, msg_lparam;
    EventFunc func;
    int func_param;
} Board;

static const char *model_names[MODELS] = { "PD5006P", "PD5106P", "PD5206P", "PD5306P" };
static Board boards[MODELS * SWITCHES];
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static pthread_t worker;
static int worker_started;
static int last_error;

static double now_us(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return ts.tv_sec * 1e6 + ts.tv_nsec / 1e3;
}

static void pin_path(const Board *b, const char *ext, char *path, size_t size)
{
    const char *dir = getenv("NV_PIDIO_DIR");
    if (!dir || !*dir) dir = getenv("TMPDIR");
    if (!dir || !*dir) dir = "/tmp";
    snprintf(path, size, "%s/%s-%d.%s", dir, model_names[b->model], b->sw, ext);
}

/* Bits of port p that are inputs on this board. */
static uint8_t input_mask(const Board *b, int p)
{
    switch (b->model) {
    case 0: return 0xFF;
    case 1: return 0x00;
    case 2: return p < 4 ? 0xFF : 0x00;
    default: return (uint8_t)~b->iodir[p];
    }
}

static void read_levels(const Board *b, uint8_t level[8])
{
    char path[512];
    memset(level, 0, 8);
    pin_path(b, "in", path, sizeof path);
    FILE *f = fopen(path, "r");
    if (!f) return;
    unsigned v;
    for (int p = 0; p < 8 && fscanf(f, "%x", &v) == 1; p++) level[p] = (uint8_t)v;
    fclose(f);
}

static void write_pins(const Board *b)
{
    char path[512], tmp[520];
    pin_path(b, "out", path, sizeof path);
    snprintf(tmp, sizeof tmp, "%s.tmp", path);
    FILE *f = fopen(tmp, "w");
    if (!f) return;
    for (int p = 0; p < 8; p++) fprintf(f, p < 7 ? "%02X " : "%02X\n", b->out[p]);
    fclose(f);
    rename(tmp, path);
}

/* Drives the output signals with values, the bits of input signals low; rewrites .out on a change. */
static void set_pins(Board *b, const uint8_t values[8])
{
    uint8_t old[8];
    memcpy(old, b->out, 8);
    for (int p = 0; p < 8; p++) b->out[p] = values[p] & (uint8_t)~input_mask(b, p);
    if (memcmp(old, b->out, 8)) write_pins(b);
}

static void drive_outputs(Board *b)
{
    set_pins(b, b->wrote);
}

/* What a read of each port gives, from one read of .in: input levels (after input logic) and output pins. */
static void read_ports(const Board *b, uint8_t port[8])
{
    read_levels(b, port);
    for (int p = 0; p < 8; p++) {
        uint8_t in = input_mask(b, p);
        port[p] = (uint8_t)(((port[p] ^ b->logic[p]) & in) | (b->out[p] & ~in));
    }
}

/* Sets the written value of port p, bits in mask only; the pins follow unless held. */
static void write_port(Board *b, int p, uint8_t value, uint8_t mask)
{
    b->wrote[p] = (uint8_t)((b->wrote[p] & ~mask) | (value & mask));
}

static void written(Board *b)
{
    if (!b->sml_cmd && !b->sml_timer) drive_outputs(b);
}

static uint32_t timer_elapsed(const Timer *t, double now)
{
    double us = now - t->start_us;
    return (uint32_t)(t->unit ? us / 1000 : us);
}

static void update_timers(Board *b, double now)
{
    for (int n = 0; n < 4; n++) {
        Timer *t = &b->timer[n];
        if (!t->running || timer_elapsed(t, now) < t->value) continue;
        if (t->cyclic)
            t->start_us = now;
        else
            t->running = 0;
        if (n == 1 && b->sml_timer) drive_outputs(b);
        if (b->intrpt_mode & (0x10u << n)) {
            b->cause |= 0x10u << n;
            b->notify_due = 1;
        }
    }
}

static void sample_inputs(Board *b)
{
    uint8_t level[8];
    read_levels(b, level);
    for (int p = 0; p < 8; p++) {
        uint8_t rising = level[p] & ~b->level[p], falling = b->level[p] & ~level[p];
        uint8_t seen = (uint8_t)((rising & ~b->tdir[p]) | (falling & b->tdir[p]));
        b->trans[p] |= seen & b->tmode[p] & input_mask(b, p);
        b->level[p] = level[p];
    }
}

typedef struct {
    int hwnd, handle, lparam;
    EventFunc func;
    int param;
} Notice;

/* Window message 0x500 through Mono's own XplatUI.PostMessage, by the embedding API of the
 * running mono process; the thread attaches to the runtime for the call and detaches again. */
static void post_message(const Notice *n)
{
    void *(*root_domain)(void) = dlsym(RTLD_DEFAULT, "mono_get_root_domain");
    void *(*thread_attach)(void *) = dlsym(RTLD_DEFAULT, "mono_thread_attach");
    void (*thread_detach)(void *) = dlsym(RTLD_DEFAULT, "mono_thread_detach");
    void *(*name_new)(const char *) = dlsym(RTLD_DEFAULT, "mono_assembly_name_new");
    void *(*loaded)(void *) = dlsym(RTLD_DEFAULT, "mono_assembly_loaded");
    void *(*get_image)(void *) = dlsym(RTLD_DEFAULT, "mono_assembly_get_image");
    void *(*class_from_name)(void *, const char *, const char *) = dlsym(RTLD_DEFAULT, "mono_class_from_name");
    void *(*method_from_name)(void *, const char *, int) = dlsym(RTLD_DEFAULT, "mono_class_get_method_from_name");
    void *(*runtime_invoke)(void *, void *, void **, void **) = dlsym(RTLD_DEFAULT, "mono_runtime_invoke");
    if (!root_domain || !thread_attach || !thread_detach || !runtime_invoke) return;
    void *thread = thread_attach(root_domain());
    void *assembly = loaded(name_new("System.Windows.Forms"));
    void *klass = assembly ? class_from_name(get_image(assembly), "System.Windows.Forms", "XplatUI") : NULL;
    void *method = klass ? method_from_name(klass, "PostMessage", 4) : NULL;
    if (method) {
        intptr_t h = n->hwnd, w = n->handle, l = n->lparam;
        int32_t msg = WM_INTRPT;
        void *args[4] = { &h, &msg, &w, &l };
        runtime_invoke(method, NULL, args, NULL);
    }
    thread_detach(thread);
}

/* One short thread a notice, so that a handler that waits (on its UI thread) holds up nothing. */
static void *notify(void *arg)
{
    Notice *n = arg;
    if (n->func)
        n->func(n->param);
    else
        post_message(n);
    free(n);
    return NULL;
}

static void *work(void *unused)
{
    (void)unused;
    for (;;) {
        pthread_mutex_lock(&lock);
        double now = now_us();
        for (int i = 0; i < MODELS * SWITCHES; i++) {
            Board *b = &boards[i];
            if (!b->open) continue;
            sample_inputs(b);
            update_timers(b, now);
            Notice *n = b->notify_due && (b->hwnd || b->func) ? malloc(sizeof *n) : NULL;
            b->notify_due = 0;
            if (!n) continue;
            *n = (Notice){ b->hwnd, i + 1, b->msg_lparam, b->func, b->func_param };
            pthread_t t;
            if (pthread_create(&t, NULL, notify, n) == 0)
                pthread_detach(t);
            else
                free(n);
        }
        pthread_mutex_unlock(&lock);
        usleep(2000);
    }
    return NULL;
}

static int fail(int code)
{
    last_error = code;
    return 0;
}

/* Takes the lock and finds the open board of a handle; NULL (lock released, ERR_PARAM) if none. */
static Board *enter(int hBoard)
{
    pthread_mutex_lock(&lock);
    if (hBoard >= 1 && hBoard <= MODELS * SWITCHES && boards[hBoard - 1].open) return &boards[hBoard - 1];
    pthread_mutex_unlock(&lock);
    fail(ERR_PARAM);
    return NULL;
}

static int leave(int result)
{
    pthread_mutex_unlock(&lock);
    return result ? 1 : fail(ERR_PARAM);
}

#define BOARD(h)               \
    Board *b = enter(h);       \
    if (!b) return 0

/* The 16-bit id and switch are taken as int and cut to 16 bits, whichever way the caller extends them. */
int Dio_Open(int DeviceID, int SwitchNo, int IntrptFlg, int *hBoard)
{
    (void)IntrptFlg;
    int model = (DeviceID & 0xFFFF) - 0xA0C6;
    SwitchNo &= 0xFFFF;
    if (model < 0 || model >= MODELS || SwitchNo >= SWITCHES) return fail(ERR_OPEN_BOARD);
    pthread_mutex_lock(&lock);
    Board *b = &boards[model * SWITCHES + SwitchNo];
    if (b->open) {
        pthread_mutex_unlock(&lock);
        return fail(ERR_ALREADY_OPEN);
    }
    memset(b, 0, sizeof *b);
    b->open = 1;
    b->model = model;
    b->sw = SwitchNo;
    read_levels(b, b->level);
    write_pins(b);
    if (!worker_started && pthread_create(&worker, NULL, work, NULL) == 0) {
        pthread_detach(worker);
        worker_started = 1;
    }
    *hBoard = model * SWITCHES + SwitchNo + 1;
    pthread_mutex_unlock(&lock);
    return 1;
}

int Dio_Close(int hBoard)
{
    BOARD(hBoard);
    b->open = 0;
    return leave(1);
}

int Dio_CloseAll(void)
{
    pthread_mutex_lock(&lock);
    for (int i = 0; i < MODELS * SWITCHES; i++) boards[i].open = 0;
    pthread_mutex_unlock(&lock);
    return 1;
}

int Dio_SetEventMsg(int hBoard, int hWnd, int lParam)
{
    BOARD(hBoard);
    b->hwnd = hWnd;
    b->msg_lparam = lParam;
    b->func = NULL;
    return leave(1);
}

int Dio_SetEventFunc(int hBoard, EventFunc Callback, int param)
{
    BOARD(hBoard);
    b->func = Callback;
    b->func_param = param;
    b->hwnd = 0;
    return leave(1);
}

int Dio_ResetEvent(int hBoard)
{
    BOARD(hBoard);
    b->func = NULL;
    b->hwnd = 0;
    return leave(1);
}

static void set_bytes(uint8_t bytes[8], uint32_t data1, uint32_t data2)
{
    for (int p = 0; p < 4; p++) {
        bytes[p] = (uint8_t)(data1 >> (8 * p));
        bytes[p + 4] = (uint8_t)(data2 >> (8 * p));
    }
}

int Dio_SetIoDir(int hBoard, uint32_t WtData1, uint32_t WtData2)
{
    BOARD(hBoard);
    set_bytes(b->iodir, WtData1, WtData2);
    set_pins(b, b->out);
    return leave(1);
}

int Dio_SetInputLogic(int hBoard, uint32_t WtData1, uint32_t WtData2)
{
    BOARD(hBoard);
    set_bytes(b->logic, WtData1, WtData2);
    return leave(1);
}

int Dio_SetInputFilter(int hBoard, int WtData)
{
    BOARD(hBoard);
    b->filter = WtData;
    return leave(1);
}

int Dio_SetFilterTime(int hBoard, int Filter1, int Filter2, int Filter3)
{
    BOARD(hBoard);
    b->ftime[0] = Filter1;
    b->ftime[1] = Filter2;
    b->ftime[2] = Filter3;
    return leave(1);
}

int Dio_SetTimer(int hBoard, uint32_t TimerNo, uint32_t TimerValue, uint32_t Unit)
{
    BOARD(hBoard);
    if (TimerNo > 3 || Unit > 1) return leave(0);
    b->timer[TimerNo].value = TimerValue;
    b->timer[TimerNo].unit = Unit;
    return leave(1);
}

int Dio_GetTimer(int hBoard, uint32_t TimerNo, uint32_t *TimerValue, uint32_t *Unit)
{
    BOARD(hBoard);
    if (TimerNo > 3) return leave(0);
    *TimerValue = b->timer[TimerNo].value;
    *Unit = b->timer[TimerNo].unit;
    return leave(1);
}

int Dio_SetInTransitionMode(int hBoard, uint32_t WtData1, uint32_t WtData2)
{
    BOARD(hBoard);
    set_bytes(b->tmode, WtData1, WtData2);
    return leave(1);
}

int Dio_SetInTransitionDir(int hBoard, uint32_t WtData1, uint32_t WtData2)
{
    BOARD(hBoard);
    set_bytes(b->tdir, WtData1, WtData2);
    return leave(1);
}

int Dio_SetStrobeDir(int hBoard, int Instb, int Otstb)
{
    BOARD(hBoard);
    b->instb = Instb;
    b->otstb = Otstb;
    return leave(1);
}

/* Not called by the programs; the tests read back what Dio_SetStrobeDir kept. */
int Dio_GetStrobeDir(int hBoard, int *Instb, int *Otstb)
{
    BOARD(hBoard);
    *Instb = b->instb;
    *Otstb = b->otstb;
    return leave(1);
}

int Dio_SetSmlOutStbCmd(int hBoard, int Enabled)
{
    BOARD(hBoard);
    b->sml_cmd = Enabled != 0;
    return leave(1);
}

int Dio_SetSmlOutTimer(int hBoard, int Enabled)
{
    BOARD(hBoard);
    b->sml_timer = Enabled != 0;
    return leave(1);
}

int Dio_SetIntrptMode(int hBoard, uint32_t IntrptMode)
{
    BOARD(hBoard);
    b->intrpt_mode = IntrptMode;
    return leave(1);
}

int Dio_In_nBit(int hBoard, uint32_t Cnt, const uint32_t *SignalNoArray, uint32_t *RdDataArray)
{
    BOARD(hBoard);
    for (uint32_t i = 0; i < Cnt; i++)
        if (SignalNoArray[i] > 63) return leave(0);
    uint8_t port[8];
    read_ports(b, port);
    for (uint32_t i = 0; i < Cnt; i++)
        RdDataArray[i] = (port[SignalNoArray[i] / 8] >> (SignalNoArray[i] % 8)) & 1;
    return leave(1);
}

int Dio_In_1Bit(int hBoard, uint32_t SignalNo, uint32_t *ReadData) { return Dio_In_nBit(hBoard, 1, &SignalNo, ReadData); }

/* n ports from port[0] as one value, the lowest port in the lowest byte. */
static uint32_t pack(const uint8_t *port, int n)
{
    uint32_t value = 0;
    for (int i = 0; i < n; i++) value |= (uint32_t)port[i] << (8 * i);
    return value;
}

/* Reads n ports from port p into one value. */
static int read_bytes(int hBoard, uint32_t PortNo, int n, uint32_t *ReadData)
{
    BOARD(hBoard);
    if (PortNo + n > 8) return leave(0);
    uint8_t port[8];
    read_ports(b, port);
    *ReadData = pack(port + PortNo, n);
    return leave(1);
}

int Dio_In_1Byte(int hBoard, uint32_t PortNo, uint32_t *ReadData) { return read_bytes(hBoard, PortNo, 1, ReadData); }
int Dio_In_2Byte(int hBoard, uint32_t PortNo, uint32_t *ReadData) { return read_bytes(hBoard, PortNo, 2, ReadData); }
int Dio_In_4Byte(int hBoard, uint32_t PortNo, uint32_t *ReadData) { return read_bytes(hBoard, PortNo, 4, ReadData); }

/* One read of .in for both words, so they never come from two versions of the file. */
int Dio_In_8Byte(int hBoard, uint32_t PortNo, uint32_t *ReadData1, uint32_t *ReadData2)
{
    BOARD(hBoard);
    if (PortNo != 0) return leave(0);
    uint8_t port[8];
    read_ports(b, port);
    *ReadData1 = pack(port, 4);
    *ReadData2 = pack(port + 4, 4);
    return leave(1);
}

int Dio_In_nByte(int hBoard, uint32_t Cnt, const uint32_t *PortNoArray, uint32_t *RdDataArray)
{
    BOARD(hBoard);
    for (uint32_t i = 0; i < Cnt; i++)
        if (PortNoArray[i] > 7) return leave(0);
    uint8_t port[8];
    read_ports(b, port);
    for (uint32_t i = 0; i < Cnt; i++) RdDataArray[i] = port[PortNoArray[i]];
    return leave(1);
}

int Dio_Out_nBit(int hBoard, uint32_t Cnt, const uint32_t *SignalNoArray, const uint32_t *WtDataArray)
{
    BOARD(hBoard);
    for (uint32_t i = 0; i < Cnt; i++)
        if (SignalNoArray[i] > 63) return leave(0);
    for (uint32_t i = 0; i < Cnt; i++)
        write_port(b, SignalNoArray[i] / 8, WtDataArray[i] ? 0xFF : 0, (uint8_t)(1 << (SignalNoArray[i] % 8)));
    written(b);
    return leave(1);
}

int Dio_Out_1Bit(int hBoard, uint32_t SignalNo, uint32_t WriteData) { return Dio_Out_nBit(hBoard, 1, &SignalNo, &WriteData); }

/* Writes n ports from port p out of one value, the lowest port from the lowest byte. */
static int write_bytes(int hBoard, uint32_t PortNo, int n, uint32_t WriteData)
{
    BOARD(hBoard);
    if (PortNo + n > 8) return leave(0);
    for (int i = 0; i < n; i++) write_port(b, PortNo + i, (uint8_t)(WriteData >> (8 * i)), 0xFF);
    written(b);
    return leave(1);
}

int Dio_Out_1Byte(int hBoard, uint32_t PortNo, uint32_t WriteData) { return write_bytes(hBoard, PortNo, 1, WriteData); }
int Dio_Out_2Byte(int hBoard, uint32_t PortNo, uint32_t WriteData) { return write_bytes(hBoard, PortNo, 2, WriteData); }
int Dio_Out_4Byte(int hBoard, uint32_t PortNo, uint32_t WriteData) { return write_bytes(hBoard, PortNo, 4, WriteData); }

int Dio_Out_8Byte(int hBoard, uint32_t PortNo, uint32_t WriteData1, uint32_t WriteData2)
{
    return PortNo == 0 && write_bytes(hBoard, 0, 4, WriteData1) && write_bytes(hBoard, 4, 4, WriteData2) ? 1 : fail(ERR_PARAM);
}

int Dio_Out_nByte(int hBoard, uint32_t Cnt, const uint32_t *PortNoArray, const uint32_t *WtDataArray)
{
    BOARD(hBoard);
    for (uint32_t i = 0; i < Cnt; i++)
        if (PortNoArray[i] > 7) return leave(0);
    for (uint32_t i = 0; i < Cnt; i++) write_port(b, PortNoArray[i], (uint8_t)WtDataArray[i], 0xFF);
    written(b);
    return leave(1);
}

int Dio_ReadIntrpt(int hBoard, uint32_t *IntrptData)
{
    BOARD(hBoard);
    update_timers(b, now_us());
    *IntrptData = b->cause;
    b->cause = 0;
    return leave(1);
}

int Dio_ReadInTransition(int hBoard, uint32_t *InTransiData1, uint32_t *InTransiData2)
{
    BOARD(hBoard);
    *InTransiData1 = pack(b->trans, 4);
    *InTransiData2 = pack(b->trans + 4, 4);
    return leave(1);
}

int Dio_ReadCurrentTimer(int hBoard, uint32_t TimerNo, uint32_t *TimerValue, uint32_t *Unit)
{
    BOARD(hBoard);
    if (TimerNo > 3) return leave(0);
    double now = now_us();
    update_timers(b, now);
    Timer *t = &b->timer[TimerNo];
    *TimerValue = t->running ? t->value - timer_elapsed(t, now) : 0;
    *Unit = t->unit;
    return leave(1);
}

int Dio_StartTimer(int hBoard, uint32_t TimerNo, uint32_t Mode)
{
    BOARD(hBoard);
    if (TimerNo > 3) return leave(0);
    b->timer[TimerNo].running = 1;
    b->timer[TimerNo].cyclic = Mode == 1;
    b->timer[TimerNo].start_us = now_us();
    return leave(1);
}

int Dio_StopTimer(int hBoard, uint32_t TimerNo, uint32_t Mode)
{
    (void)Mode;
    BOARD(hBoard);
    if (TimerNo > 3) return leave(0);
    b->timer[TimerNo].running = 0;
    return leave(1);
}

int Dio_ClearInTransition(int hBoard)
{
    BOARD(hBoard);
    memset(b->trans, 0, sizeof b->trans);
    return leave(1);
}

int Dio_ExecSmlOut(int hBoard)
{
    BOARD(hBoard);
    drive_outputs(b);
    return leave(1);
}

int Dio_GetLastError(void)
{
    return last_error;
}
