/* Stand-in for winmm.dll and the instrument behind it, for running the program under Mono on Linux.
 * Not Windows code: only the midi* functions that MidiInOut calls, with the Windows signatures and
 * struct layouts on LP64, one input and one output device. It behaves as a plain instrument:
 *  - every message sent to it is appended as one hex line to the file named by WINMM_STUB_OUT;
 *  - a DT1 (F0 41 10 00 00 75 12 addr4 data.. sum F7) with a good checksum stores its data;
 *  - an RQ1 (F0 41 10 00 00 75 11 addr4 size4 sum F7) with a good checksum is answered, before
 *    midiOutLongMsg returns, by a DT1 of the stored bytes (zero where nothing was stored);
 *  - hex lines written to the file or FIFO named by WINMM_STUB_IN arrive as MIDI input.
 * Build: gcc -shared -fPIC -o stubs/libwinmm.so stubs/winmm.c -lpthread */
#include <fcntl.h>
#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

typedef uint32_t UINT;
typedef uint32_t DWORD;
typedef uintptr_t DWORD_PTR;
typedef void *HANDLE;

#define MMSYSERR_NOERROR 0
#define MMSYSERR_BADDEVICEID 2
#define MMSYSERR_ALLOCATED 4
#define MMSYSERR_INVALHANDLE 5
#define MIDIERR_UNPREPARED 64
#define MIDIERR_STILLPLAYING 65
#define MHDR_DONE 1
#define MHDR_PREPARED 2
#define MHDR_INQUEUE 4
#define MIM_DATA 0x3C3
#define MIM_LONGDATA 0x3C4
#define NQUEUE 1024

typedef struct midihdr {
    char *lpData;
    DWORD dwBufferLength;
    DWORD dwBytesRecorded;
    DWORD_PTR dwUser;
    DWORD dwFlags;
    struct midihdr *lpNext;
    DWORD_PTR reserved;
    DWORD dwOffset;
    DWORD_PTR dwReserved[8];
} MIDIHDR;

typedef struct { uint16_t wMid, wPid; UINT vDriverVersion; char szPname[32]; DWORD dwSupport; } MIDIINCAPSA;
typedef struct {
    uint16_t wMid, wPid; UINT vDriverVersion; char szPname[32];
    uint16_t wTechnology, wVoices, wNotes, wChannelMask; DWORD dwSupport;
} MIDIOUTCAPSA;

typedef void (*MIDIINPROC)(HANDLE, UINT, DWORD_PTR, DWORD_PTR, DWORD_PTR);

static struct {
    int open, started;
    MIDIINPROC cb;
    DWORD_PTR inst;
    MIDIHDR *queue[NQUEUE];
    int head, count;
    pthread_t reader;
    int reader_on;
} in_dev;
static int out_open;
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;

/* The instrument's memory: 7-bit address bytes joined into one number, kept in pages of 256. */
typedef struct page { uint32_t no; unsigned char data[256]; struct page *next; } PAGE;
static PAGE *pages;

static unsigned char *mem_at(uint32_t addr, int create) {
    PAGE *p;
    for (p = pages; p; p = p->next)
        if (p->no == addr >> 8) return &p->data[addr & 255];
    if (!create) return NULL;
    p = calloc(1, sizeof(PAGE));
    p->no = addr >> 8;
    p->next = pages;
    pages = p;
    return &p->data[addr & 255];
}

static uint32_t seven(const unsigned char *b) {
    return ((uint32_t)b[0] << 21) | ((uint32_t)b[1] << 14) | ((uint32_t)b[2] << 7) | b[3];
}

static void log_out(const unsigned char *b, int n) {
    const char *name = getenv("WINMM_STUB_OUT");
    FILE *f;
    int i;
    if (!name || !*name || !(f = fopen(name, "a"))) return;
    for (i = 0; i < n; i++) fprintf(f, i ? " %02X" : "%02X", b[i]);
    fputc('\n', f);
    fclose(f);
}

/* Fills the queued input buffers with one sysex, going on into the next buffer when one is full. */
static void deliver_sysex(const unsigned char *b, int n) {
    while (n > 0) {
        MIDIHDR *h;
        int k;
        pthread_mutex_lock(&lock);
        if (!in_dev.started || in_dev.count == 0) { pthread_mutex_unlock(&lock); return; }
        h = in_dev.queue[in_dev.head];
        in_dev.head = (in_dev.head + 1) % NQUEUE;
        in_dev.count--;
        pthread_mutex_unlock(&lock);
        k = n < (int)h->dwBufferLength ? n : (int)h->dwBufferLength;
        memcpy(h->lpData, b, k);
        h->dwBytesRecorded = k;
        h->dwFlags = (h->dwFlags & ~MHDR_INQUEUE) | MHDR_DONE;
        b += k;
        n -= k;
        in_dev.cb(&in_dev, MIM_LONGDATA, in_dev.inst, (DWORD_PTR)h, 0);
    }
}

static void deliver_short(const unsigned char *b, int n) {
    DWORD msg = 0;
    int i;
    for (i = 0; i < n && i < 3; i++) msg |= (DWORD)b[i] << (8 * i);
    if (in_dev.started) in_dev.cb(&in_dev, MIM_DATA, in_dev.inst, msg, 0);
}

static int checksum_ok(const unsigned char *b, int from, int to) {
    int s = 0, i;
    for (i = from; i <= to; i++) s += b[i];
    return s % 128 == 0;
}

static const unsigned char roland[7] = {0xF0, 0x41, 0x10, 0x00, 0x00, 0x75, 0x12};

/* The instrument: stores a DT1, answers an RQ1. */
static void instrument(const unsigned char *b, int n) {
    int i;
    if (n < 14 || memcmp(b, roland, 6) != 0 || b[n - 1] != 0xF7) return;
    if (b[6] == 0x12 && checksum_ok(b, 7, n - 2)) {
        uint32_t addr = seven(b + 7);
        for (i = 11; i < n - 2; i++) *mem_at(addr++, 1) = b[i];
    } else if (b[6] == 0x11 && n == 17 && checksum_ok(b, 7, 15)) {
        uint32_t addr = seven(b + 7), size = seven(b + 11);
        unsigned char *r = malloc(size + 13), *m;
        int s = 0;
        memcpy(r, roland, 7);
        memcpy(r + 7, b + 7, 4);
        for (i = 0; i < (int)size; i++) {
            m = mem_at(addr + i, 0);
            r[11 + i] = m ? *m : 0;
        }
        for (i = 7; i < 11 + (int)size; i++) s += r[i];
        r[11 + size] = (128 - s % 128) % 128;
        r[12 + size] = 0xF7;
        deliver_sysex(r, size + 13);
        free(r);
    }
}

/* Reads WINMM_STUB_IN (a file or a FIFO) for good once input is first started; lines that come while
 * input is stopped are dropped. */
static void *reader(void *arg) {
    const char *name = getenv("WINMM_STUB_IN");
    char line[4096];
    int fd = -1, len = 0, missing = 0;
    off_t pos = 0;
    struct stat st;
    (void)arg;
    for (;;) {
        char c;
        ssize_t r;
        if (fd < 0) {
            fd = open(name, O_RDONLY | O_NONBLOCK);
            if (fd < 0) { missing = 1; usleep(10000); continue; }
            /* A file that was there at the start is read from its end, a new one from its start. */
            if (!missing && fstat(fd, &st) == 0 && S_ISREG(st.st_mode)) pos = lseek(fd, 0, SEEK_END);
        }
        if (fstat(fd, &st) == 0 && S_ISREG(st.st_mode) && st.st_size < pos) pos = lseek(fd, 0, SEEK_SET);
        r = read(fd, &c, 1);
        if (r <= 0) { usleep(5000); continue; }
        pos++;
        if (c != '\n' && len < (int)sizeof line - 1) { line[len++] = c; continue; }
        line[len] = 0;
        len = 0;
        {
            unsigned char b[1400];
            int n = 0, hi = -1;
            char *p;
            for (p = line; *p && n < (int)sizeof b; p++) {
                int v = (*p >= '0' && *p <= '9') ? *p - '0' : (*p >= 'a' && *p <= 'f') ? *p - 'a' + 10
                      : (*p >= 'A' && *p <= 'F') ? *p - 'A' + 10 : -1;
                if (v < 0) continue;
                if (hi < 0) hi = v; else { b[n++] = hi * 16 + v; hi = -1; }
            }
            if (n > 0 && in_dev.started) {
                if (b[0] == 0xF0) deliver_sysex(b, n); else deliver_short(b, n);
            }
        }
    }
    return NULL;
}

UINT midiInGetNumDevs(void) { return 1; }
UINT midiOutGetNumDevs(void) { return 1; }

UINT midiInGetDevCapsA(UINT id, MIDIINCAPSA *caps, UINT size) {
    if (id != 0) return MMSYSERR_BADDEVICEID;
    memset(caps, 0, size);
    strcpy(caps->szPname, "Stub MIDI In");
    return MMSYSERR_NOERROR;
}

UINT midiOutGetDevCapsA(UINT id, MIDIOUTCAPSA *caps, UINT size) {
    if (id != 0) return MMSYSERR_BADDEVICEID;
    memset(caps, 0, size);
    strcpy(caps->szPname, "Stub MIDI Out");
    caps->wChannelMask = 0xFFFF;
    return MMSYSERR_NOERROR;
}

UINT midiInOpen(HANDLE *h, UINT id, DWORD_PTR cb, DWORD_PTR inst, DWORD flags) {
    (void)flags;
    if (id != 0) return MMSYSERR_BADDEVICEID;
    if (in_dev.open) return MMSYSERR_ALLOCATED;
    in_dev.open = 1;
    in_dev.cb = (MIDIINPROC)cb;
    in_dev.inst = inst;
    in_dev.head = in_dev.count = 0;
    *h = &in_dev;
    return MMSYSERR_NOERROR;
}

UINT midiInPrepareHeader(HANDLE h, MIDIHDR *hdr, UINT size) {
    (void)size;
    if (h != &in_dev || !in_dev.open) return MMSYSERR_INVALHANDLE;
    hdr->dwFlags |= MHDR_PREPARED;
    return MMSYSERR_NOERROR;
}

UINT midiInUnprepareHeader(HANDLE h, MIDIHDR *hdr, UINT size) {
    (void)size;
    if (h != &in_dev || !in_dev.open) return MMSYSERR_INVALHANDLE;
    if (hdr->dwFlags & MHDR_INQUEUE) return MIDIERR_STILLPLAYING;
    hdr->dwFlags &= ~MHDR_PREPARED;
    return MMSYSERR_NOERROR;
}

UINT midiInAddBuffer(HANDLE h, MIDIHDR *hdr, UINT size) {
    (void)size;
    if (h != &in_dev || !in_dev.open) return MMSYSERR_INVALHANDLE;
    if (!(hdr->dwFlags & MHDR_PREPARED)) return MIDIERR_UNPREPARED;
    pthread_mutex_lock(&lock);
    if (in_dev.count < NQUEUE) {
        in_dev.queue[(in_dev.head + in_dev.count) % NQUEUE] = hdr;
        in_dev.count++;
        hdr->dwFlags = (hdr->dwFlags & ~MHDR_DONE) | MHDR_INQUEUE;
        hdr->dwBytesRecorded = 0;
    }
    pthread_mutex_unlock(&lock);
    return MMSYSERR_NOERROR;
}

UINT midiInStart(HANDLE h) {
    if (h != &in_dev || !in_dev.open) return MMSYSERR_INVALHANDLE;
    in_dev.started = 1;
    if (!in_dev.reader_on && getenv("WINMM_STUB_IN") && *getenv("WINMM_STUB_IN")) {
        in_dev.reader_on = 1;
        pthread_create(&in_dev.reader, NULL, reader, NULL);
    }
    return MMSYSERR_NOERROR;
}

UINT midiInStop(HANDLE h) {
    if (h != &in_dev || !in_dev.open) return MMSYSERR_INVALHANDLE;
    in_dev.started = 0;
    return MMSYSERR_NOERROR;
}

/* Hands every queued buffer back, empty and done. */
UINT midiInReset(HANDLE h) {
    if (h != &in_dev || !in_dev.open) return MMSYSERR_INVALHANDLE;
    midiInStop(h);
    while (in_dev.count > 0) {
        MIDIHDR *hdr = in_dev.queue[in_dev.head];
        in_dev.head = (in_dev.head + 1) % NQUEUE;
        in_dev.count--;
        hdr->dwBytesRecorded = 0;
        hdr->dwFlags = (hdr->dwFlags & ~MHDR_INQUEUE) | MHDR_DONE;
        in_dev.cb(&in_dev, MIM_LONGDATA, in_dev.inst, (DWORD_PTR)hdr, 0);
    }
    return MMSYSERR_NOERROR;
}

UINT midiInClose(HANDLE h) {
    if (h != &in_dev || !in_dev.open) return MMSYSERR_INVALHANDLE;
    midiInStop(h);
    in_dev.open = 0;
    return MMSYSERR_NOERROR;
}

UINT midiOutOpen(HANDLE *h, UINT id, DWORD_PTR cb, DWORD_PTR inst, DWORD flags) {
    (void)cb; (void)inst; (void)flags;
    if (id != 0) return MMSYSERR_BADDEVICEID;
    if (out_open) return MMSYSERR_ALLOCATED;
    out_open = 1;
    *h = &out_open;
    return MMSYSERR_NOERROR;
}

UINT midiOutShortMsg(HANDLE h, DWORD msg) {
    unsigned char b[3] = {msg & 255, (msg >> 8) & 255, (msg >> 16) & 255};
    int st = b[0] & 0xF0;
    if (h != &out_open || !out_open) return MMSYSERR_INVALHANDLE;
    log_out(b, (st == 0xC0 || st == 0xD0) ? 2 : 3);
    return MMSYSERR_NOERROR;
}

UINT midiOutPrepareHeader(HANDLE h, MIDIHDR *hdr, UINT size) {
    (void)size;
    if (h != &out_open || !out_open) return MMSYSERR_INVALHANDLE;
    hdr->dwFlags |= MHDR_PREPARED;
    return MMSYSERR_NOERROR;
}

UINT midiOutLongMsg(HANDLE h, MIDIHDR *hdr, UINT size) {
    (void)size;
    if (h != &out_open || !out_open) return MMSYSERR_INVALHANDLE;
    if (!(hdr->dwFlags & MHDR_PREPARED)) return MIDIERR_UNPREPARED;
    log_out((unsigned char *)hdr->lpData, hdr->dwBufferLength);
    hdr->dwFlags |= MHDR_DONE;
    instrument((unsigned char *)hdr->lpData, hdr->dwBufferLength);
    return MMSYSERR_NOERROR;
}

UINT midiOutUnprepareHeader(HANDLE h, MIDIHDR *hdr, UINT size) {
    (void)size;
    if (h != &out_open || !out_open) return MMSYSERR_INVALHANDLE;
    hdr->dwFlags &= ~MHDR_PREPARED;
    return MMSYSERR_NOERROR;
}

UINT midiOutClose(HANDLE h) {
    if (h != &out_open || !out_open) return MMSYSERR_INVALHANDLE;
    out_open = 0;
    return MMSYSERR_NOERROR;
}
