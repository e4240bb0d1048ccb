/*
 * Stand-in for the Windows winmm.dll wave-audio entry points that NAudio 1.10 (WaveIn/WaveOut
 * device lists, WaveInEvent, WaveOutEvent) calls, for running this program under Mono on Linux.
 * Mono finds it as libwinmm.so on LD_LIBRARY_PATH.
 *
 * The sound card has two playback devices, "Stand-in Speakers" and "Stand-in TX Line Out", and
 * one recording device, "Stand-in Line In".
 * - Playback: a thread per open device takes the queued buffers in order and "plays" each one
 *   for its length at the format's byte rate, then marks it done. If STANDIN_SOUND_OUT_DIR
 *   names a folder, each opening of a playback device writes what it played to
 *   "<dir>/<n> <device name>.wav" (n counts the openings; 16-bit PCM is scaled by the
 *   waveOutSetVolume volume).
 * - Recording: a thread fills the queued buffers at the format's byte rate from the source
 *   named by STANDIN_SOUND_IN: "silence" (the default), "tone" or "tone:<Hz>" (a sine of half
 *   full scale, 1000 Hz by default), or the path of a 16-bit PCM WAV file (played once from
 *   its start at each opening, resampled to the asked rate and channels, then silence).
 *   Recording formats: 8- or 16-bit PCM.
 * NAudio opens devices with CALLBACK_EVENT and the handle of an AutoResetEvent. Under Mono that
 * handle is Mono's own wait handle, not an OS object; it is set through Mono's internal call
 * behind EventWaitHandle.Set (System.Threading.NativeEventCalls.SetEvent_internal), looked up
 * with Mono's embedding API that the mono executable exports.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <math.h>
#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#define EXPORT __attribute__((visibility("default")))

enum { N_OUT = 2, N_IN = 1 };
static const char *const out_names[N_OUT] = { "Stand-in Speakers", "Stand-in TX Line Out" };
static const char *const in_names[N_IN] = { "Stand-in Line In" };

enum {
    MMSYSERR_NOERROR = 0, MMSYSERR_BADDEVICEID = 2, MMSYSERR_INVALHANDLE = 5, MMSYSERR_NOMEM = 7,
    MMSYSERR_NOTSUPPORTED = 8, MMSYSERR_INVALPARAM = 11,
    WAVERR_BADFORMAT = 32, WAVERR_STILLPLAYING = 33, WAVERR_UNPREPARED = 34,
};
enum { WHDR_DONE = 1, WHDR_PREPARED = 2, WHDR_INQUEUE = 0x10 };
enum { WAVE_FORMAT_QUERY = 1, CALLBACK_TYPEMASK = 0x70000, CALLBACK_NULL = 0, CALLBACK_EVENT = 0x50000 };

#pragma pack(push, 2)
typedef struct {
    uint16_t wFormatTag, nChannels;
    uint32_t nSamplesPerSec, nAvgBytesPerSec;
    uint16_t nBlockAlign, wBitsPerSample, cbSize;
} WAVEFORMATEX;
#pragma pack(pop)

typedef struct wavehdr {
    char *lpData;
    uint32_t dwBufferLength, dwBytesRecorded;
    uintptr_t dwUser;
    uint32_t dwFlags, dwLoops;
    struct wavehdr *lpNext;
    uintptr_t reserved;
} WAVEHDR;

#define WAVE_MAGIC 0x57415645u

typedef struct wave {
    uint32_t magic;
    int out, dev;
    WAVEFORMATEX fmt;
    void *event;
    pthread_mutex_t mu;
    pthread_cond_t cv;
    pthread_t thread;
    WAVEHDR *head, *tail;
    int running, closing;       /* running: playback always, recording once started */
    unsigned gen;               /* bumped by reset and stop: the current buffer is abandoned */
    WAVEHDR *timing;            /* the buffer the thread is playing or filling ... */
    struct timespec buf_start;  /* ... and when it began */
    uint32_t volume;            /* waveOutSetVolume value: left in the low word */
    FILE *dump;                 /* playback copy, see STANDIN_SOUND_OUT_DIR */
    uint32_t dump_bytes;
    int16_t *src;               /* recording source: WAV samples, or NULL */
    uint32_t src_frames, src_rate, src_channels;
    double tone_hz;
    uint64_t frames_made;
} wave_t;

/* ---- Mono's event setter ---- */

/* Mono (hybrid suspend) lets only threads it knows call into it, and expects them to say when
 * they block. So each device thread registers with Mono's thread system and stays in a "GC
 * safe" region except while it sets the event. */
static struct {
    int32_t (*set_event)(void *handle);
    void *(*attach)(void *base);
    void (*detach)(void);
    void *(*enter_safe)(void **stackdata);
    void (*exit_safe)(void *cookie, void **stackdata);
    void *(*enter_unsafe)(void **stackdata);
    void (*exit_unsafe)(void *cookie, void **stackdata);
    int32_t (*shutting_down)(void);
} mono;

static void resolve_mono(void)
{
    if (mono.set_event)
        return;
    void *(*get_corlib)(void) = (void *(*)(void))dlsym(RTLD_DEFAULT, "mono_get_corlib");
    void *(*class_from_name)(void *, const char *, const char *) =
        (void *(*)(void *, const char *, const char *))dlsym(RTLD_DEFAULT, "mono_class_from_name");
    void *(*method_from_name)(void *, const char *, int) =
        (void *(*)(void *, const char *, int))dlsym(RTLD_DEFAULT, "mono_class_get_method_from_name");
    void *(*lookup_icall)(void *) = (void *(*)(void *))dlsym(RTLD_DEFAULT, "mono_lookup_internal_call");
    mono.attach = (void *(*)(void *))dlsym(RTLD_DEFAULT, "mono_thread_info_attach");
    mono.detach = (void (*)(void))dlsym(RTLD_DEFAULT, "mono_thread_info_detach");
    mono.enter_safe = (void *(*)(void **))dlsym(RTLD_DEFAULT, "mono_threads_enter_gc_safe_region");
    mono.exit_safe = (void (*)(void *, void **))dlsym(RTLD_DEFAULT, "mono_threads_exit_gc_safe_region");
    mono.enter_unsafe = (void *(*)(void **))dlsym(RTLD_DEFAULT, "mono_threads_enter_gc_unsafe_region");
    mono.exit_unsafe = (void (*)(void *, void **))dlsym(RTLD_DEFAULT, "mono_threads_exit_gc_unsafe_region");
    mono.shutting_down = (int32_t (*)(void))dlsym(RTLD_DEFAULT, "mono_runtime_is_shutting_down");
    if (get_corlib && class_from_name && method_from_name && lookup_icall && mono.attach && mono.detach &&
        mono.enter_safe && mono.exit_safe && mono.enter_unsafe && mono.exit_unsafe && mono.shutting_down) {
        void *klass = class_from_name(get_corlib(), "System.Threading", "NativeEventCalls");
        void *method = klass ? method_from_name(klass, "SetEvent_internal", 1) : NULL;
        if (method)
            mono.set_event = (int32_t (*)(void *))lookup_icall(method);
    }
    if (!mono.set_event)
        fprintf(stderr, "winmm stand-in: Mono's SetEvent_internal not found; callback events are not set\n");
}

/* Called without the device lock, from a device thread or from a P/Invoke call (both are in
 * a GC safe region: Mono's P/Invoke wrappers enter one under hybrid suspend). Once Mono shuts
 * down (a device left open at exit), the event is gone and Mono is not called any more; the
 * library is built not to be unloaded then, as its threads still run. */
static void signal_event(wave_t *w)
{
    if (!w->event || !mono.set_event || mono.shutting_down())
        return;
    void *stackdata = NULL, *cookie = mono.enter_unsafe(&stackdata);
    mono.set_event(w->event);
    mono.exit_unsafe(cookie, &stackdata);
}

/* ---- helpers ---- */

static double now_s(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return (double)ts.tv_sec + ts.tv_nsec / 1e9;
}

static struct timespec to_ts(double s)
{
    struct timespec ts = { (time_t)s, (long)((s - (double)(time_t)s) * 1e9) };
    return ts;
}

static wave_t *handle_of(void *h, int out)
{
    wave_t *w = (wave_t *)h;
    return (w && w->magic == WAVE_MAGIC && w->out == out) ? w : NULL;
}

static int is_pcm16(const WAVEFORMATEX *f)
{
    return (f->wFormatTag == 1 || f->wFormatTag == 0xFFFE) && f->wBitsPerSample == 16;
}

/* Takes the head buffer off the queue and marks it done. Called with the lock held. */
static void finish_head(wave_t *w, uint32_t recorded)
{
    WAVEHDR *h = w->head;
    w->head = h->lpNext;
    if (!w->head)
        w->tail = NULL;
    h->lpNext = NULL;
    if (!w->out)
        h->dwBytesRecorded = recorded;
    __atomic_store_n(&h->dwFlags, (h->dwFlags & ~WHDR_INQUEUE) | WHDR_DONE, __ATOMIC_SEQ_CST);
}

/* ---- playback copy ---- */

static void put32(unsigned char *p, uint32_t v) { p[0] = v; p[1] = v >> 8; p[2] = v >> 16; p[3] = v >> 24; }

static void dump_open(wave_t *w)
{
    static int count;
    const char *dir = getenv("STANDIN_SOUND_OUT_DIR");
    if (!dir || !*dir)
        return;
    char path[4096];
    snprintf(path, sizeof path, "%s/%02d %s.wav", dir, __atomic_add_fetch(&count, 1, __ATOMIC_SEQ_CST),
             out_names[w->dev]);
    w->dump = fopen(path, "wb");
    if (!w->dump)
        return;
    uint32_t fmt_len = w->fmt.wFormatTag == 1 ? 16 : 18 + w->fmt.cbSize;
    unsigned char hd[12 + 8];
    memcpy(hd, "RIFF\0\0\0\0WAVEfmt ", 16);
    put32(hd + 16, fmt_len);
    fwrite(hd, 1, 20, w->dump);
    fwrite(&w->fmt, 1, fmt_len < 18 ? fmt_len : 18, w->dump);
    for (uint32_t i = 18; i < fmt_len; i++)
        fputc(0, w->dump);
    fwrite("data\0\0\0\0", 1, 8, w->dump);
}

static void dump_write(wave_t *w, const WAVEHDR *h)
{
    if (!w->dump)
        return;
    uint32_t n = h->dwBufferLength;
    if (is_pcm16(&w->fmt)) {
        float gl = (w->volume & 0xFFFF) / 65535.0f, gr = (w->volume >> 16) / 65535.0f;
        int ch = w->fmt.nChannels ? w->fmt.nChannels : 1;
        for (uint32_t i = 0; i + 1 < n; i += 2) {
            int16_t s;
            memcpy(&s, h->lpData + i, 2);
            s = (int16_t)lrintf(s * ((i / 2) % ch == 1 ? gr : gl));
            fwrite(&s, 2, 1, w->dump);
        }
    } else {
        fwrite(h->lpData, 1, n, w->dump);
    }
    w->dump_bytes += n;
}

static void dump_close(wave_t *w)
{
    if (!w->dump)
        return;
    unsigned char b[4];
    long fmt_len = w->fmt.wFormatTag == 1 ? 16 : 18 + w->fmt.cbSize;
    put32(b, (uint32_t)(4 + 8 + fmt_len + 8 + w->dump_bytes));
    fseek(w->dump, 4, SEEK_SET);
    fwrite(b, 1, 4, w->dump);
    put32(b, w->dump_bytes);
    fseek(w->dump, 20 + fmt_len + 4, SEEK_SET);
    fwrite(b, 1, 4, w->dump);
    fclose(w->dump);
    w->dump = NULL;
}

/* ---- recording source ---- */

static uint32_t rd32(const unsigned char *p) { return p[0] | p[1] << 8 | p[2] << 16 | (uint32_t)p[3] << 24; }

static void source_open(wave_t *w)
{
    const char *src = getenv("STANDIN_SOUND_IN");
    if (!src || !*src || !strcmp(src, "silence"))
        return;
    if (!strncmp(src, "tone", 4)) {
        w->tone_hz = src[4] == ':' ? atof(src + 5) : 1000.0;
        return;
    }
    FILE *f = fopen(src, "rb");
    if (!f) {
        fprintf(stderr, "winmm stand-in: cannot open STANDIN_SOUND_IN file %s; recording silence\n", src);
        return;
    }
    unsigned char hd[12], ck[8];
    int fmt_ok = 0;
    if (fread(hd, 1, 12, f) == 12 && !memcmp(hd, "RIFF", 4) && !memcmp(hd + 8, "WAVE", 4)) {
        while (fread(ck, 1, 8, f) == 8) {
            uint32_t len = rd32(ck + 4);
            if (!memcmp(ck, "fmt ", 4) && len >= 16) {
                unsigned char fm[16];
                if (fread(fm, 1, 16, f) != 16)
                    break;
                fseek(f, (long)(len - 16 + (len & 1)), SEEK_CUR);
                uint16_t tag = fm[0] | fm[1] << 8, bits = fm[14] | fm[15] << 8;
                w->src_channels = fm[2] | fm[3] << 8;
                w->src_rate = rd32(fm + 4);
                fmt_ok = (tag == 1 || tag == 0xFFFE) && bits == 16 && w->src_channels && w->src_rate;
            } else if (!memcmp(ck, "data", 4) && fmt_ok) {
                w->src = malloc(len ? len : 1);
                w->src_frames = (uint32_t)fread(w->src, 1, len, f) / (2 * w->src_channels);
                break;
            } else {
                fseek(f, (long)(len + (len & 1)), SEEK_CUR);
            }
        }
    }
    fclose(f);
    if (!w->src)
        fprintf(stderr, "winmm stand-in: %s is not a 16-bit PCM WAV file; recording silence\n", src);
}

/* Next sample (16-bit) of channel c for the asked format. */
static int16_t source_sample(wave_t *w, uint64_t frame, int c)
{
    if (w->src) {
        uint64_t sf = frame * w->src_rate / w->fmt.nSamplesPerSec;
        if (sf >= w->src_frames)
            return 0;
        return w->src[sf * w->src_channels + (uint32_t)c % w->src_channels];
    }
    if (w->tone_hz > 0)
        return (int16_t)lrint(16384.0 * sin(2.0 * M_PI * w->tone_hz * (double)frame / w->fmt.nSamplesPerSec));
    return 0;
}

static void source_fill(wave_t *w, char *dst, uint32_t len)
{
    int ch = w->fmt.nChannels, bytes = w->fmt.wBitsPerSample / 8;
    uint32_t frames = len / w->fmt.nBlockAlign;
    for (uint32_t i = 0; i < frames; i++, w->frames_made++)
        for (int c = 0; c < ch; c++) {
            int v = source_sample(w, w->frames_made, c);
            char *p = dst + (size_t)i * w->fmt.nBlockAlign + (size_t)c * bytes;
            if (bytes == 2) {
                int16_t s = (int16_t)v;
                memcpy(p, &s, 2);
            } else {
                *(unsigned char *)p = (unsigned char)((v >> 8) + 128);
            }
        }
}

/* ---- the device thread ---- */

static void *device_thread(void *arg)
{
    wave_t *w = arg;
    double deadline = 0;
    unsigned seen_gen = 0;
    void *stackdata = NULL, *cookie = NULL;
    if (mono.set_event) {
        mono.attach(&stackdata);
        cookie = mono.enter_safe(&stackdata);
    }
    pthread_mutex_lock(&w->mu);
    while (!w->closing) {
        w->timing = NULL;
        if (w->gen != seen_gen) {
            seen_gen = w->gen;
            deadline = 0;
        }
        if (!w->head || !w->running) {
            pthread_cond_wait(&w->cv, &w->mu);
            continue;
        }
        WAVEHDR *h = w->head;
        unsigned gen = w->gen;
        double start = now_s();
        if (deadline < start)
            deadline = start;
        w->timing = h;
        w->buf_start = to_ts(deadline);
        deadline += (double)h->dwBufferLength / w->fmt.nAvgBytesPerSec;
        struct timespec until = to_ts(deadline);
        while (!w->closing && w->gen == gen && w->head == h && w->running && now_s() < deadline)
            pthread_cond_timedwait(&w->cv, &w->mu, &until);
        if (w->closing || w->gen != gen || w->head != h || !w->running)
            continue;
        if (w->out) {
            dump_write(w, h);
            finish_head(w, 0);
        } else {
            source_fill(w, h->lpData, h->dwBufferLength);
            finish_head(w, h->dwBufferLength);
        }
        pthread_mutex_unlock(&w->mu);
        signal_event(w);
        pthread_mutex_lock(&w->mu);
    }
    pthread_mutex_unlock(&w->mu);
    if (mono.set_event) {
        mono.exit_safe(cookie, &stackdata);
        mono.detach();
    }
    return NULL;
}

/* ---- open / close ---- */

static int open_device(void **ph, intptr_t id, const WAVEFORMATEX *fmt, void *cb, uint32_t flags, int out)
{
    int count = out ? N_OUT : N_IN;
    if (id == -1)
        id = 0; /* WAVE_MAPPER: the first device */
    if (id < 0 || id >= count)
        return MMSYSERR_BADDEVICEID;
    if (!fmt || !fmt->nAvgBytesPerSec || !fmt->nBlockAlign)
        return WAVERR_BADFORMAT;
    if (!out && !(fmt->wFormatTag == 1 && (fmt->wBitsPerSample == 16 || fmt->wBitsPerSample == 8)))
        return WAVERR_BADFORMAT;
    if ((flags & CALLBACK_TYPEMASK) != CALLBACK_NULL && (flags & CALLBACK_TYPEMASK) != CALLBACK_EVENT)
        return MMSYSERR_NOTSUPPORTED;
    if (flags & WAVE_FORMAT_QUERY)
        return MMSYSERR_NOERROR;
    if (!ph)
        return MMSYSERR_INVALPARAM;
    wave_t *w = calloc(1, sizeof *w);
    if (!w)
        return MMSYSERR_NOMEM;
    w->magic = WAVE_MAGIC;
    w->out = out;
    w->dev = (int)id;
    w->fmt = *fmt;
    w->event = (flags & CALLBACK_TYPEMASK) == CALLBACK_EVENT ? cb : NULL;
    w->running = out; /* playback runs once buffers come; recording waits for waveInStart */
    w->volume = 0xFFFFFFFFu;
    pthread_mutex_init(&w->mu, NULL);
    pthread_cond_init(&w->cv, NULL);
    resolve_mono();
    if (out)
        dump_open(w);
    else
        source_open(w);
    if (pthread_create(&w->thread, NULL, device_thread, w)) {
        dump_close(w);
        free(w->src);
        free(w);
        return MMSYSERR_NOMEM;
    }
    *ph = w;
    return MMSYSERR_NOERROR;
}

static int close_device(void *hw, int out)
{
    wave_t *w = handle_of(hw, out);
    if (!w)
        return MMSYSERR_INVALHANDLE;
    pthread_mutex_lock(&w->mu);
    if (w->head) {
        pthread_mutex_unlock(&w->mu);
        return WAVERR_STILLPLAYING;
    }
    w->closing = 1;
    pthread_cond_broadcast(&w->cv);
    pthread_mutex_unlock(&w->mu);
    pthread_join(w->thread, NULL);
    dump_close(w);
    free(w->src);
    w->magic = 0;
    pthread_mutex_destroy(&w->mu);
    pthread_cond_destroy(&w->cv);
    free(w);
    return MMSYSERR_NOERROR;
}

/* ---- headers ---- */

static int prepare(void *hw, WAVEHDR *h, int out)
{
    if (!handle_of(hw, out))
        return MMSYSERR_INVALHANDLE;
    if (!h)
        return MMSYSERR_INVALPARAM;
    h->dwFlags |= WHDR_PREPARED;
    return MMSYSERR_NOERROR;
}

static int unprepare(void *hw, WAVEHDR *h, int out)
{
    if (!handle_of(hw, out))
        return MMSYSERR_INVALHANDLE;
    if (!h)
        return MMSYSERR_INVALPARAM;
    if (h->dwFlags & WHDR_INQUEUE)
        return WAVERR_STILLPLAYING;
    h->dwFlags &= ~WHDR_PREPARED;
    return MMSYSERR_NOERROR;
}

static int queue(void *hw, WAVEHDR *h, int out)
{
    wave_t *w = handle_of(hw, out);
    if (!w)
        return MMSYSERR_INVALHANDLE;
    if (!h)
        return MMSYSERR_INVALPARAM;
    if (!(h->dwFlags & WHDR_PREPARED))
        return WAVERR_UNPREPARED;
    if (h->dwFlags & WHDR_INQUEUE)
        return WAVERR_STILLPLAYING;
    pthread_mutex_lock(&w->mu);
    h->lpNext = NULL;
    h->dwBytesRecorded = 0;
    __atomic_store_n(&h->dwFlags, (h->dwFlags & ~WHDR_DONE) | WHDR_INQUEUE, __ATOMIC_SEQ_CST);
    if (w->tail)
        w->tail->lpNext = h;
    else
        w->head = h;
    w->tail = h;
    pthread_cond_broadcast(&w->cv);
    pthread_mutex_unlock(&w->mu);
    return MMSYSERR_NOERROR;
}

/* Returns every queued buffer as done (recording: with nothing recorded) and rewinds. */
static int reset(void *hw, int out)
{
    wave_t *w = handle_of(hw, out);
    if (!w)
        return MMSYSERR_INVALHANDLE;
    pthread_mutex_lock(&w->mu);
    int had = w->head != NULL;
    while (w->head)
        finish_head(w, 0);
    w->gen++;
    w->running = out; /* a reset recording waits for waveInStart again */
    pthread_cond_broadcast(&w->cv);
    pthread_mutex_unlock(&w->mu);
    if (had)
        signal_event(w);
    return MMSYSERR_NOERROR;
}

/* ---- waveOut ---- */

EXPORT int waveOutGetNumDevs(void) { return N_OUT; }
EXPORT int waveInGetNumDevs(void) { return N_IN; }

/* WAVEOUTCAPS2 / WAVEINCAPS2. Mono marshals NAudio's CharSet.Auto structures as ANSI (UTF-8,
 * 32-byte name, 100/96 bytes); a size of 128 or more means the UTF-16 layout (64-byte name). */
static int get_caps(intptr_t id, unsigned char *caps, int size, int out)
{
    if (id == -1)
        id = 0;
    if (id < 0 || id >= (out ? N_OUT : N_IN))
        return MMSYSERR_BADDEVICEID;
    if (!caps || size < 8)
        return MMSYSERR_INVALPARAM;
    int wide = size >= 128, name_bytes = wide ? 64 : 32;
    unsigned char buf[160] = { 0 };
    buf[0] = 1;                              /* wMid: MM_MICROSOFT */
    buf[2] = out ? 2 : 1;                    /* wPid */
    buf[4] = 1;                              /* vDriverVersion */
    const char *name = out ? out_names[id] : in_names[id];
    for (int i = 0; name[i] && i < name_bytes / (wide ? 2 : 1) - 1; i++)
        buf[8 + i * (wide ? 2 : 1)] = (unsigned char)name[i];
    int o = 8 + name_bytes;
    put32(buf + o, 0xFFFFF);                 /* dwFormats: every WAVE_FORMAT_* */
    buf[o + 4] = 2;                          /* wChannels */
    if (out)
        put32(buf + o + 8, 0x4 | 0x8);       /* dwSupport: WAVECAPS_VOLUME | WAVECAPS_LRVOLUME */
    memcpy(caps, buf, size < (int)sizeof buf ? (size_t)size : sizeof buf);
    return MMSYSERR_NOERROR;
}

EXPORT int waveOutGetDevCaps(intptr_t id, void *caps, int size) { return get_caps(id, caps, size, 1); }
EXPORT int waveInGetDevCaps(intptr_t id, void *caps, int size) { return get_caps(id, caps, size, 0); }

EXPORT int waveOutOpen(void **ph, intptr_t id, const WAVEFORMATEX *fmt, void *cb, intptr_t inst, uint32_t flags)
{
    (void)inst;
    return open_device(ph, id, fmt, cb, flags, 1);
}

EXPORT int waveOutClose(void *h) { return close_device(h, 1); }
EXPORT int waveOutPrepareHeader(void *h, WAVEHDR *hdr, int size) { (void)size; return prepare(h, hdr, 1); }
EXPORT int waveOutUnprepareHeader(void *h, WAVEHDR *hdr, int size) { (void)size; return unprepare(h, hdr, 1); }
EXPORT int waveOutWrite(void *h, WAVEHDR *hdr, int size) { (void)size; return queue(h, hdr, 1); }
EXPORT int waveOutReset(void *h) { return reset(h, 1); }

/* The volume applies to what is written to STANDIN_SOUND_OUT_DIR. */
EXPORT int waveOutSetVolume(void *h, uint32_t volume)
{
    wave_t *w = handle_of(h, 1);
    if (!w)
        return MMSYSERR_INVALHANDLE;
    w->volume = volume;
    return MMSYSERR_NOERROR;
}


/* ---- waveIn ---- */

EXPORT int waveInOpen(void **ph, intptr_t id, const WAVEFORMATEX *fmt, void *cb, intptr_t inst, uint32_t flags)
{
    (void)inst;
    return open_device(ph, id, fmt, cb, flags, 0);
}

EXPORT int waveInClose(void *h) { return close_device(h, 0); }
EXPORT int waveInPrepareHeader(void *h, WAVEHDR *hdr, int size) { (void)size; return prepare(h, hdr, 0); }
EXPORT int waveInUnprepareHeader(void *h, WAVEHDR *hdr, int size) { (void)size; return unprepare(h, hdr, 0); }
EXPORT int waveInAddBuffer(void *h, WAVEHDR *hdr, int size) { (void)size; return queue(h, hdr, 0); }
EXPORT int waveInStart(void *hw)
{
    wave_t *w = handle_of(hw, 0);
    if (!w)
        return MMSYSERR_INVALHANDLE;
    pthread_mutex_lock(&w->mu);
    w->running = 1;
    pthread_cond_broadcast(&w->cv);
    pthread_mutex_unlock(&w->mu);
    return MMSYSERR_NOERROR;
}
EXPORT int waveInReset(void *h) { return reset(h, 0); }

/* Stops recording: the buffer being filled is returned with what it holds so far. */
EXPORT int waveInStop(void *hw)
{
    wave_t *w = handle_of(hw, 0);
    if (!w)
        return MMSYSERR_INVALHANDLE;
    pthread_mutex_lock(&w->mu);
    int done = 0;
    if (w->running && w->head) {
        struct timespec s = w->buf_start;
        double elapsed = w->timing == w->head ? now_s() - ((double)s.tv_sec + s.tv_nsec / 1e9) : 0;
        uint64_t n = elapsed > 0 ? (uint64_t)(elapsed * w->fmt.nAvgBytesPerSec) : 0;
        n -= n % w->fmt.nBlockAlign;
        if (n > w->head->dwBufferLength)
            n = w->head->dwBufferLength;
        source_fill(w, w->head->lpData, (uint32_t)n);
        finish_head(w, (uint32_t)n);
        done = 1;
    }
    w->running = 0;
    w->gen++;
    pthread_cond_broadcast(&w->cv);
    pthread_mutex_unlock(&w->mu);
    if (done)
        signal_event(w);
    return MMSYSERR_NOERROR;
}
